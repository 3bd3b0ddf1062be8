' Rebuilds the columns of the lookup grid on this form, choosing a layout from the module-level
' context string MdlFuncoesGerais.FormConsultaPadrao and, for the three financial contexts, also
' from the text of the sector combo box. The grid's main view is cleared first, then columns are
' added in one of two styles. One style passes long argument lists to CriaColunaGridGeral, usually
' followed by BestFitColumns. The other calls AddField directly to make read-only, filterable
' columns, often with memo editors. Two contexts also get a leading check-box column stored as the
' strings "1" and "0", and any exception is handed to GravaErroGeral.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frm_consulta_padrao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the columns from nothing on every run, so it can be called again whenever the
    ''' context or the sector changes. It never touches the rows. A context string that matches no
    ''' case leaves the grid with no columns at all.
    ''' </summary>
    Private Sub CriaEstruturaGridConsultaPadrao()

        ' Any exception raised while columns are being built is caught below. The form stays
        ' usable, but it may show only the columns added before the failure.
        Try
            Dim col As DevExpress.XtraGrid.Columns.GridColumn
            Dim Coluna As DevExpress.XtraGrid.Views.Base.ColumnView
            Coluna = grdControlConsultaPadrao.MainView
            ' Clearing first is what makes repeated calls work. Without it, each run would append
            ' a second copy of every column, and the Columns(0) lookup in the check-box branch
            ' would reach an old column instead of the new Check column.
            Coluna.Columns.Clear()

            ' The context string is compared with these literals under the project's Option
            ' Compare setting. A caller must therefore set it to one of these exact names before
            ' this method runs.
            Select Case MdlFuncoesGerais.FormConsultaPadrao

                ' These three contexts share one layout family and let the sector combo decide
                ' which party is searched. Combo text that matches none of the four sectors, an
                ' empty one included, adds nothing after the Clear above.
                Case "FINANCEIRO LANCAMENTO DE CONTAS", "FINANCEIRO CONCILIACAO CAIXA", "ORCAMENTO LANCAMENTO DE CONTAS"

                    ' cboSetorPesquisa.Text is read only at call time. After the user picks
                    ' another sector, this method has to run again for the columns to follow.
                    Select Case cboSetorPesquisa.Text
                        Case "FORNECEDORES"
                            ' In every CriaColunaGridGeral batch, only the first call passes True
                            ' as its third argument. Código also differs from the text columns in
                            ' its Numeric format type and in its sixteenth and nineteenth
                            ' arguments, which are False and True where the text columns pass True
                            ' and False.
                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True,
                                         DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Nome/Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                         DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "SobreNome/Razão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                         DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Cnpj", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                        DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                            ' Best fit runs only after the last column of the batch, so all widths
                            ' are measured together, from the header texts and whatever rows the
                            ' view holds at this moment.
                            grdViewConsultaPadrao.BestFitColumns()

                        ' Uses the same four columns with identical arguments as FORNECEDORES, so
                        ' the two sectors look alike only while both batches are edited together.
                        Case "CLIENTES"


                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True,
                                            DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Nome/Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                         DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "SobreNome/Razão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                         DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Cnpj", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                            grdViewConsultaPadrao.BestFitColumns()

                        ' Employees swap the company-name columns for Nome and SobreNome, and Cnpj
                        ' for Cpf. The argument pattern is otherwise the same as in the other
                        ' sectors.
                        Case "FUNCIONARIOS"

                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True,
                                         DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Nome", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                         DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "SobreNome", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                         DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Cpf", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                         DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                            grdViewConsultaPadrao.BestFitColumns()
                        ' This sector lists payment kinds rather than people. Dias and Taxa % join
                        ' Código with a Numeric format type, while Espécie and Tipo stay plain
                        ' text.
                        Case "RECEBIMENTOS"
                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True,
                                        DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Espécie", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                      DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Tipo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                        DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Dias", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                            DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
                            Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Taxa %", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                            DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
                            grdViewConsultaPadrao.BestFitColumns()
                    End Select

                ' The price-table lookup is not split by sector. It passes False in the sixteenth
                ' and nineteenth places for every column, Código included, unlike the financial
                ' batches.
                Case "PROCURA DE PRODUTOS TABELA DE PREÇO"

                    Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                              DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                    Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                           DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                    Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                           DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                    Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "SubGrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                           DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                    ' Preço Venda is the only column given a format string. {0:c2} is the .NET
                    ' currency pattern with two decimals, so a value of 12.5 displays as 12.50
                    ' with the current culture's currency symbol and separators.
                    Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Preço Venda", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                           DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                    grdViewConsultaPadrao.BestFitColumns()

                ' Both operator contexts build their columns directly rather than through
                ' CriaColunaGridGeral. They get eleven read-only, filterable columns, and no
                ' best-fit pass runs afterwards in this branch.
                Case "OPERADOR INVENTARIO", "OPERADOR REQUISICAO"

                    '---------------------DADOS DAS COLUNAS DO GRID--------------------------
                    col = Coluna.Columns.AddField("Código")
                    ' AddField sets the column's field name, which the grid uses to bind cells to
                    ' the data source, so renaming one of these strings also requires the source
                    ' column to change. The count is read after the add, so it grows by one per
                    ' column and columns appear in the order they are added.
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    ' With AllowEdit off, cell values can be selected and filtered but never typed
                    ' over. With AllowFilter on, the column keeps its filter options in the
                    ' header.
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True

                    col = Coluna.Columns.AddField("Nome")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    ' Each text column gets its own new RepositoryItemMemoEdit as its in-place
                    ' editor, which draws the value as memo text that can span lines. With
                    ' AllowEdit off, the memo affects only display.
                    Dim memoEditNome As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditNome

                    col = Coluna.Columns.AddField("Sobrenome")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditSobreNome As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditSobreNome

                    col = Coluna.Columns.AddField("Telefone")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditTelefone As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditTelefone

                    col = Coluna.Columns.AddField("Celular")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditCelular As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditCelular

                    col = Coluna.Columns.AddField("Email")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditEmail As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditEmail

                    col = Coluna.Columns.AddField("Endereço")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditEndereco As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditEndereco

                    ' N° gets no memo editor, so it keeps the default editor for whatever type its
                    ' data has.
                    col = Coluna.Columns.AddField("N°")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True

                    col = Coluna.Columns.AddField("Bairro")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditBairro As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditBairro

                    col = Coluna.Columns.AddField("Cidade")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditCidade As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditCidade

                    ' Status is the last operator column and, like N°, keeps the default editor.
                    col = Coluna.Columns.AddField("Status")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True

                ' The product contexts, plus BILHETERIA COBRANCA and COMPRAS ENTRADA NOTA PRODUTO,
                ' share a four-column layout built the same direct way as the operator layout:
                ' read-only, filterable, and with memo editors on the three text columns.
                Case "PRODUTO INVENTARIO", "PRODUTO ESTOQUE", "PRODUTO ESTOQUE INSUMO", "PRODUTO REQUISICAO", "PRODUTO PRODUCAO", "PRODUTO TRANSFERENCIA", "PRODUTO SOLICITACAO",
                     "PRODUTO FICHA KARDEX", "PRODUTO SOLICITACAO COMPRAS", "BILHETERIA COBRANCA", "COMPRAS ENTRADA NOTA PRODUTO", "PRODUTO SOLICITACAO TRANSFERENCIA"

                    '---------------------DADOS DAS COLUNAS DO GRID--------------------------
                    col = Coluna.Columns.AddField("Código")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    ' Código takes a Numeric format type, so its values are formatted as numbers
                    ' rather than as text.
                    col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True

                    col = Coluna.Columns.AddField("Descrição")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditDescricao As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditDescricao

                    col = Coluna.Columns.AddField("Grupo")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditTabelaPreco As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditTabelaPreco

                    col = Coluna.Columns.AddField("SubGrupo")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditSubGrupo As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditSubGrupo

                ' These two contexts produce a selection list: a leading Check column followed by
                ' four product columns. All of it is built between BeginUpdate and EndUpdate, so
                ' the grid redraws once instead of once per column, and no best fit follows.
                Case "INVENTARIO MONTA LISTA", "PRODUTO COTACAO COMPRAS"

                    grdControlConsultaPadrao.BeginUpdate()
                    ' Check must be the first column created after the Clear, because the check
                    ' editor below is attached by position through Columns(0), not by name; moving
                    ' it would put the check box on another column. It is also the only call in
                    ' the file that passes True as its sixth argument.
                    Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, True, "Check", DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                             DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                    Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                          DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                    ' Descrição is the only column in the file with True in the twelfth argument.
                    ' Código and Descrição pass False in the seventh place, where Grupo and
                    ' SubGrupo pass True.
                    Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Descrição", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                          DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                    Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "Grupo", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                            DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                    Call CriaColunaGridGeral(grdViewConsultaPadrao, grdControlConsultaPadrao, False, "SubGrupo", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                                 DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                    '-------------------------CRIANDO CHECKBOX NO GRID--------------------------'
                    Dim GridRepositoryCheck As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
                    Dim EditPacoteCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = GridRepositoryCheck
                    ' The check editor works with strings, not Booleans. A cell holding "1" shows
                    ' ticked and "0" shows unticked, and ticking or clearing a cell writes those
                    ' same strings back. A column holding the numbers 1 and 0 would therefore
                    ' match neither value.
                    EditPacoteCheck.ValueChecked = "1"
                    EditPacoteCheck.ValueUnchecked = "0"
                    ' An empty string maps to the grayed, indeterminate state.
                    EditPacoteCheck.ValueGrayed = ""
                    grdViewConsultaPadrao.Columns(0).ColumnEdit = EditPacoteCheck
                    ' EndUpdate pairs with the BeginUpdate at the top of this branch and lets the
                    ' grid redraw once, with all five columns and the check editor in place.
                    grdControlConsultaPadrao.EndUpdate()

                ' The supplier contexts use the direct AddField style with nine read-only,
                ' filterable columns. Six text columns get memo editors, while Código, Status and
                ' Cnpj keep the default editor.
                Case "FORNECEDOR COTACAO COMPRAS", "CADASTRO DE PRODUTO FORNECEDOR", "COMPRAS ENTRADA NOTA FORNECEDOR"

                    col = Coluna.Columns.AddField("Código")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True

                    ' The slash and the accent are part of the field name, so the bound data must
                    ' expose a column with exactly this name for the cells to fill.
                    col = Coluna.Columns.AddField("Nome/Fantasia")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditNomeFantasia As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditNomeFantasia

                    col = Coluna.Columns.AddField("Sobrenome/Razão")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditRazao As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditRazao

                    col = Coluna.Columns.AddField("Ramo Atividade")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditRamoAtividade As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditRamoAtividade

                    col = Coluna.Columns.AddField("Tel. Empresa")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditTelEmpresa As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditTelEmpresa

                    col = Coluna.Columns.AddField("Email Empresa")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditEmailEmpresa As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditEmailEmpresa

                    col = Coluna.Columns.AddField("Pessoa")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True
                    Dim memoEditPessoa As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    col.ColumnEdit = memoEditPessoa

                    col = Coluna.Columns.AddField("Status")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True

                    ' Cnpj is added after Status, so it becomes the rightmost column of this
                    ' layout.
                    col = Coluna.Columns.AddField("Cnpj")
                    col.VisibleIndex = grdViewConsultaPadrao.Columns.Count
                    col.DisplayFormat.FormatType.ToString()
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsFilter.AllowFilter = True

            End Select

        Catch ex As Exception
            ' Err.Number and Err.Description come from the VB Err object, which the Catch fills
            ' from the caught exception, and Nothing goes as the third argument. The method then
            ' returns normally, so callers get no signal that the layout may be incomplete.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Class
