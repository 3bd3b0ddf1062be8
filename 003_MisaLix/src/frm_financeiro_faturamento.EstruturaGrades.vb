Partial Class frm_financeiro_faturamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Builds the columns of all six grids on this screen in a fixed order. Every step shares one
    ''' Try, so the first exception ends the whole setup. Grids finished before it keep their
    ''' columns, and the grids after it get none. Each run also creates new repository editors and
    ''' attaches new handlers, so calling this twice attaches them twice.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
     
        ' The six sections run in this order: lançamento, orçamentos, produto do orçamento,
        ' orçamento faturado, produto faturado and faturamento. Each section has the same shape:
        ' its column calls, then a cls_utilitarios instance, the font step and BestFitColumns.
        ' Because all six share this Try, a throw inside one section also skips that section's
        ' font step and fit, not only its remaining columns. The Columns(...) lookups are the
        ' steps whose success depends only on strings typed in this method, so renaming a
        ' lançamento column means updating its lookup as well.
        Try
            ' This is set once, before any grid is built, and nothing below changes it. It is a
            ' property of ConfiguracaoSistema rather than of this form, so it keeps this value
            ' after the method returns.
            ConfiguracaoSistema.DadosGridFonte.SetorGrid = SetorGridFonte.EMAIL_ENVIO

            ' The first call for each grid passes True as the third argument, and every other call
            ' passes False. The columns appear in the order of these calls.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, True, "id", DevExpress.Utils.FormatType.Numeric,
                                      False, False, "", False, False, True, False, "", False, 0, False, True, True, True, False, True,
                                      False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' From this call on, the lançamento columns pass True, False, False, False, True in
            ' the sixteenth to twentieth arguments. That is the reverse of what the "id" call
            ' passes. They also pass True instead of False in the fourteenth argument. Copying the
            ' "id" call to add a column would bring the first-column pattern with it. Copying this
            ' call gives the pattern the rest of the grid uses.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Operador", DevExpress.Utils.FormatType.None,
                                   False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True,
                                   False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The sixth argument is True here and for Valor Bruto, Desconto, Acrêscimo, Dias Rec.,
            ' Data Recebimento, Observação and id Banco, eight lançamento columns in all. Every
            ' other call in this method, across all six grids, passes False there. The three money
            ' columns and Dias Rec. among these eight are also the ones that receive a ColumnEdit
            ' further down.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Id Credor/Devedor", DevExpress.Utils.FormatType.None,
                                 True, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True,
                                 False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The tenth argument turns True with this column. Before it, id, Operador and Id
            ' Credor/Devedor pass False. After it, only Acrêscimo and id Banco pass False again in
            ' this grid. In the other five grids every call passes True in that position.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Forma Recebimento", DevExpress.Utils.FormatType.None,
                                        False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                        False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The column is looked up by the exact name passed to CriaColunaGridGeral just above,
            ' so that call must come first. If the name is not found, the lookup gives Nothing,
            ' and setting Fixed throws. The Catch then logs it, and every grid after this point is
            ' left unbuilt. Fixing the column to the left keeps it in view while the grid scrolls
            ' sideways.
            grdViewLancamento.Columns("Forma Recebimento").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left

            ' The Fixed line above acts on "Forma Recebimento" alone. A column fixed to the left
            ' is drawn in the grid's left fixed area, so it shows ahead of every non-fixed column,
            ' including any of the three created before it. Espécie and the columns after it
            ' scroll normally.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Espécie", DevExpress.Utils.FormatType.None,
                                       False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                       False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' These editors are local. Only the ones assigned as ColumnEdit below are kept alive
            ' by a column, and events on them reach this form only through the AddHandler lines.
            Dim txtCredorDevedor As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            Dim txtDiasRecebimento As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            ' Key filtering for the "Dias Rec." column is done by this handler, because
            ' txtDiasRecebimento becomes that column's editor further down.
            AddHandler txtDiasRecebimento.KeyPress, AddressOf txtDiasRecebimento_KeyPress
            Dim txtIdCredorDevedor As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            Dim cboDiaDeposito As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
            ' txtVlLiquido is the editor placed on the "Valor Bruto" column below. The "Líquido"
            ' column receives no ColumnEdit in this method, so look for an editor by the column it
            ' is assigned to, not by its variable name.
            Dim txtVlLiquido As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            ' txtVlAcrescimo ends up on "Acrêscimo" and txtVlDesconto on "Desconto". Each gets
            ' only the shared KeyPress handler, while txtVlLiquido also gets EditValueChanged and
            ' KeyUp. Edits in those two columns therefore run none of the change or key-up logic
            ' that "Valor Bruto" runs.
            Dim txtVlAcrescimo As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            Dim txtVlDesconto As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit


            ' ReadOnly stops typing in this editor, but the KeyDown handler below still receives
            ' keys.
            txtCredorDevedor.ReadOnly = True
            txtCredorDevedor.AppearanceFocused.BackColor = Color.Yellow
            AddHandler txtCredorDevedor.KeyDown, AddressOf txtCredorDevedor_KeyDown
            AddHandler txtIdCredorDevedor.EditValueChanged, AddressOf txtIdCredorDevedor_EditValueChanged
            AddHandler txtIdCredorDevedor.KeyPress, AddressOf txtIdCredorDevedor_KeyPress
            AddHandler txtIdCredorDevedor.KeyDown, AddressOf txtIdCredorDevedor_KeyDown
            ' txtVlAcrescimo and txtVlDesconto reuse the id editor's KeyPress handler.
            ' txtVlLiquido does the same below. A change to txtIdCredorDevedor_KeyPress therefore
            ' changes which keys are accepted in the id, "Valor Bruto", "Desconto" and "Acrêscimo"
            ' editors together.
            AddHandler txtVlAcrescimo.KeyPress, AddressOf txtIdCredorDevedor_KeyPress
            AddHandler txtVlDesconto.KeyPress, AddressOf txtIdCredorDevedor_KeyPress

            ' Taxa% is Numeric but passes an empty format string and False in the ninth argument.
            ' The three money columns that follow pass "{0:c2}" and True there, so Taxa% gets no
            ' currency pattern from this call while they do.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Taxa%", DevExpress.Utils.FormatType.Numeric,
                                 False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                 False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' "{0:c2}" shows the value as currency with two decimals in the current culture. For
            ' example, 1234.5 shows as "R$ 1.234,50" under pt-BR.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Valor Bruto", DevExpress.Utils.FormatType.Numeric,
                                  True, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                                  False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Edits in "Valor Bruto" go through txtVlLiquido. Its handlers are attached on the
            ' next lines, after this assignment. They still apply, because in-cell editing starts
            ' only later and uses this same repository item.
            grdViewLancamento.Columns("Valor Bruto").ColumnEdit = txtVlLiquido
            ' This is set once here on the lançamento view only. The other five views keep
            ' whatever they already had.
            grdViewLancamento.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.True

            ' Among the editors placed in columns, only this one sets a focused back color. A
            ' "Valor Bruto" cell therefore turns yellow while it is edited, and the Desconto and
            ' Acrêscimo cells keep the default look.
            txtVlLiquido.AppearanceFocused.BackColor = Color.Yellow
            ' Changing a "Valor Bruto" cell runs the same EditValueChanged, KeyPress and KeyUp
            ' handlers used for the id editor. Logic in those handlers must work for both columns.
            AddHandler txtVlLiquido.EditValueChanged, AddressOf txtIdCredorDevedor_EditValueChanged
            AddHandler txtVlLiquido.KeyPress, AddressOf txtIdCredorDevedor_KeyPress
            ' In WinForms, keys arrive as KeyDown, then KeyPress, then KeyUp, and a typed
            ' character reaches the editor text between KeyPress and KeyUp.
            ' txtIdCredorDevedor_KeyPress can thus reject a character before it lands, while
            ' txtIdCredorDevedor_KeyUp sees the text with the character already in it.
            AddHandler txtVlLiquido.KeyUp, AddressOf txtIdCredorDevedor_KeyUp

            ' Desconto passes the same arguments as Valor Bruto apart from its name: True in the
            ' sixth and ninth positions and the "{0:c2}" currency format. Both get their
            ' ColumnEdit right after creation, which the Columns(...) lookups require.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Desconto", DevExpress.Utils.FormatType.Numeric,
                                True, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                                False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The lookup name must match the string given to CriaColunaGridGeral exactly, accents
            ' included.
            grdViewLancamento.Columns("Desconto").ColumnEdit = txtVlDesconto

            
            AddHandler txtIdCredorDevedor.EditValueChanged, AddressOf txtIdCredorDevedor_EditValueChanged
            AddHandler txtIdCredorDevedor.KeyPress, AddressOf txtIdCredorDevedor_KeyPress
            AddHandler txtIdCredorDevedor.KeyDown, AddressOf txtIdCredorDevedor_KeyDown

            ' Acrêscimo differs from the Desconto call only in its name and in the tenth argument,
            ' which is False here and True there. Each of the three money columns carries its own
            ' copy of the arguments, so changing one call does not change the others.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Acrêscimo", DevExpress.Utils.FormatType.Numeric,
                          True, True, "{0:c2}", True, False, True, False, "", True, 0, True, False, False, False, True, True,
                          False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' This grid's column is named "Acrêscimo", with a circumflex. The lookup must use that
            ' spelling, not the "Acréscimo" caption used in the product grids. Otherwise Columns
            ' returns Nothing and the assignment throws.
            grdViewLancamento.Columns("Acrêscimo").ColumnEdit = txtVlAcrescimo


            ' Líquido has the currency format and True in the ninth position, like the three
            ' columns before it, but False in the sixth. This method gives it no ColumnEdit, so
            ' its value comes from the bound data and not from anything computed in this method.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Líquido", DevExpress.Utils.FormatType.Numeric,
                        False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                        False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Data Emissão passes FormatType.None and an empty format string, so this call sets no
            ' date pattern. How the value reads depends on the bound data and on anything applied
            ' after this method.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Data Emissão", DevExpress.Utils.FormatType.None,
                                       False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                       False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The items are plain strings in the order Monday to Sunday, without accents except
            ' "TERÇA". Any code that compares the chosen day must use these exact texts.
            cboDiaDeposito.Items.Add("SEGUNDA")
            cboDiaDeposito.Items.Add("TERÇA")
            cboDiaDeposito.Items.Add("QUARTA")
            cboDiaDeposito.Items.Add("QUINTA")
            cboDiaDeposito.Items.Add("SEXTA")
            cboDiaDeposito.Items.Add("SABADO")
            cboDiaDeposito.Items.Add("DOMINGO")
            ' With the text editor disabled, a value can only be picked from the list above, never
            ' typed.
            cboDiaDeposito.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor

            ' Dia Depósito uses the same argument set as Data Emissão and is not given a
            ' ColumnEdit in this method.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Dia Depósito", DevExpress.Utils.FormatType.None,
                                      False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                      False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Dias Rec. is the only lançamento column that is Numeric without the currency format
            ' and still gets a ColumnEdit. id, Taxa% and id Banco are the other three of that
            ' kind, and they get none.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Dias Rec.", DevExpress.Utils.FormatType.Numeric,
                                      True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                      False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The editor is assigned after the "Dias Rec." column is created, for the same
            ' lookup-order reason as the other Columns(...) lines.
            grdViewLancamento.Columns("Dias Rec.").ColumnEdit = txtDiasRecebimento

            ' Data Recebimento and Observação pass exactly the arguments of Dias Rec. except for
            ' FormatType.None. They share its True in the sixth position but have no editor of
            ' their own.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Data Recebimento", DevExpress.Utils.FormatType.None,
                                       True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                       False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Observação", DevExpress.Utils.FormatType.None,
                                        True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                        False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' id Banco passes False in the tenth argument, like id, Operador, Id Credor/Devedor
            ' and Acrêscimo, and True in the sixth. It is the last lançamento column that differs
            ' from the common pattern in either position.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "id Banco", DevExpress.Utils.FormatType.Numeric,
                                     True, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True,
                                     False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' From here to Plano 4, the five calls pass the same arguments as Espécie and differ
            ' only in the name. Their order on screen follows these calls, and nothing else sets
            ' them apart.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Instituição", DevExpress.Utils.FormatType.None,
                                      False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                      False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Plano 1", DevExpress.Utils.FormatType.None,
                                      False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                      False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Plano 2", DevExpress.Utils.FormatType.None,
                                      False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                      False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Plano 3", DevExpress.Utils.FormatType.None,
                                      False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                      False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Plano 4 closes the lançamento grid. A new column for this grid must be created
            ' before the font step and BestFitColumns below, or the fit runs without it.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Plano 4", DevExpress.Utils.FormatType.None,
                                     False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                     False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Each grid section below starts from a new cls_utilitarios instance before its font
            ' step.
            utilitarios = Nothing
            ' The instance created here serves only the lançamento font step. Each later section
            ' replaces it before its own font step, except the faturamento section, as its note
            ' explains.
            utilitarios = New cls_utilitarios

            ' BestFitColumns sizes each column to its content and appearance at the moment of the
            ' call. It therefore comes after the font step, and moving it earlier would fit to the
            ' appearance in place before that step.
            utilitarios.CarregaFonteGrid(grdViewLancamento)
            ' BestFitColumns works from the rows present at the call. If data is bound to this
            ' view later, the widths stay as fitted here until the fit is run again.
            grdViewLancamento.BestFitColumns()
         
            ''grid de orçamentos da tela financeiro faturamento
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, True, "numero_orcamento", DevExpress.Utils.FormatType.Numeric,
                                False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True,
                                 False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Orçamento", DevExpress.Data.SummaryItemType.Count, False)

            ' The numero_orcamento call above is this grid's only SummaryItemType.Count column;
            ' every other column here uses Sum. Count tallies rows, not values: for quote numbers
            ' 10, 11 and 12, Count gives 3 where Sum would give 33. From this call on, the flag
            ' pattern matches the non-first lançamento columns.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "fantasia", DevExpress.Utils.FormatType.None,
                               False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True,
                               False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Sum, False)

            ' razao repeats fantasia's arguments except for the name and the text "Razão Social".
            ' Both pass True in the twelfth argument. In the whole method, only these two, the
            ' same pair in the orçamento faturado grid and obs in the faturamento grid do so.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "razao", DevExpress.Utils.FormatType.None,
                              False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True,
                              False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razão Social", DevExpress.Data.SummaryItemType.Sum, False)

            ' cnpj passes False in the twelfth argument, unlike fantasia and razao just above, and
            ' otherwise matches them.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "cnpj", DevExpress.Utils.FormatType.None,
                         False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                         False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cnpj", DevExpress.Data.SummaryItemType.Sum, False)

            ' The Columns(...) lookups in this method use the fourth argument, so this column
            ' would be found by "nome_vendedor", not by the "Consultor" text passed near the end.
            ' Every column in the five grids after lançamento passes both strings, and the first
            ' one is the lookup key.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "nome_vendedor", DevExpress.Utils.FormatType.None,
                        False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                        False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Consultor", DevExpress.Data.SummaryItemType.Sum, False)

            ' Only "datahora" is given FormatType.DateTime. The other date columns pass
            ' FormatType.None, so this call sets no date format for them.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "datahora", DevExpress.Utils.FormatType.DateTime,
                       False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                       False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Operação", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "data_base", DevExpress.Utils.FormatType.None,
                      False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                      False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Competência", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "previsao_entrega", DevExpress.Utils.FormatType.None,
                               False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                               False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Previsão", DevExpress.Data.SummaryItemType.Sum, False)

            ' The money columns use the "{0:c2}" currency format with SummaryItemType.Sum. For
            ' example, rows of 100 and 250.5 give a Sum of 350.5, shown as currency with two
            ' decimals.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "total_produto", DevExpress.Utils.FormatType.Numeric,
                      False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                      False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False)

            ' valor_ipi and total_geral pass the same arguments as total_produto apart from the
            ' two strings. All three money columns of this grid therefore take the currency format
            ' and Sum.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "valor_ipi", DevExpress.Utils.FormatType.Numeric,
                      False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                       DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Ipi", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "total_geral", DevExpress.Utils.FormatType.Numeric,
                     False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total Geral", DevExpress.Data.SummaryItemType.Sum, False)

            ' A new instance replaces the previous one. Nothing here holds the old one, so it is
            ' not reused.
            utilitarios = New cls_utilitarios

            utilitarios.CarregaFonteGrid(grdViewOrcamentos)
            ' Each of the six views gets its own font step and fit at the end of its section. This
            ' fit covers only grdViewOrcamentos, so a column added to this grid must sit above
            ' these two lines.
            grdViewOrcamentos.BestFitColumns()

            ''grid de produto do orçamento da tela financeiro faturamento
            CriaColunaGridGeral(grdViewProdutoOrcamento, grdControlProdutoOrcamento, True, "codigo_produto", DevExpress.Utils.FormatType.Numeric,
                                 False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Count, False)

            ' The produto do orçamento grid and the produto faturado grid further down are built
            ' call for call with the same names, texts and arguments, up to total_geral. The
            ' faturado grid adds numero_serie at the end. A change meant for both grids must be
            ' made in both places.
            CriaColunaGridGeral(grdViewProdutoOrcamento, grdControlProdutoOrcamento, False, "tipo_produto", DevExpress.Utils.FormatType.None,
                               False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                               False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Tipo", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutoOrcamento, grdControlProdutoOrcamento, False, "descricao", DevExpress.Utils.FormatType.None,
                               False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                               False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False)

            ' valor_unitario has the "{0:c2}" currency format but False in the ninth argument.
            ' subtotal, desconto, acrescimo and the three totals pass True there, and qtd also
            ' passes False.
            CriaColunaGridGeral(grdViewProdutoOrcamento, grdControlProdutoOrcamento, False, "valor_unitario", DevExpress.Utils.FormatType.Numeric,
                                False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "V.Unitário", DevExpress.Data.SummaryItemType.Sum, False)

            ' qtd is Numeric with an empty format string, so it gets no currency pattern. The unit
            ' text sits in its own column, und, which is passed as FormatType.None.
            CriaColunaGridGeral(grdViewProdutoOrcamento, grdControlProdutoOrcamento, False, "qtd", DevExpress.Utils.FormatType.Numeric,
                          False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                          False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutoOrcamento, grdControlProdutoOrcamento, False, "und", DevExpress.Utils.FormatType.None,
                         False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                         False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und", DevExpress.Data.SummaryItemType.Sum, False)

            ' From subtotal to total_geral, the six money columns of this grid share one argument
            ' set. They differ only in the two strings, and each uses "{0:c2}" and Sum.
            CriaColunaGridGeral(grdViewProdutoOrcamento, grdControlProdutoOrcamento, False, "subtotal", DevExpress.Utils.FormatType.Numeric,
                         False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                         False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "SubTotal", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutoOrcamento, grdControlProdutoOrcamento, False, "desconto", DevExpress.Utils.FormatType.Numeric,
                    False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                    False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Desconto", DevExpress.Data.SummaryItemType.Sum, False)

            ' A lookup here would need "acrescimo", the fourth argument. "Acréscimo" is only the
            ' text passed near the end, and "Acrêscimo" is a lançamento column name, so none of
            ' the three spellings can stand in for another.
            CriaColunaGridGeral(grdViewProdutoOrcamento, grdControlProdutoOrcamento, False, "acrescimo", DevExpress.Utils.FormatType.Numeric,
                         False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                         False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Acréscimo", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutoOrcamento, grdControlProdutoOrcamento, False, "total_produto", DevExpress.Utils.FormatType.Numeric,
                                  False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                                  False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False)

            ' This grid passes "V.Ipi" as the text for valor_ipi, while the two quote grids pass
            ' "Valor Ipi" for the same field name.
            CriaColunaGridGeral(grdViewProdutoOrcamento, grdControlProdutoOrcamento, False, "valor_ipi", DevExpress.Utils.FormatType.Numeric,
                                  False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                                  False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "V.Ipi", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutoOrcamento, grdControlProdutoOrcamento, False, "total_geral", DevExpress.Utils.FormatType.Numeric,
                                  False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                                  False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total Geral", DevExpress.Data.SummaryItemType.Sum, False)

            utilitarios = New cls_utilitarios

            utilitarios.CarregaFonteGrid(grdViewProdutoOrcamento)
            grdViewProdutoOrcamento.BestFitColumns()

            ''grid de orçamento faturado
            CriaColunaGridGeral(grdViewOrcamentoFaturado, grdControlOrcamentoFaturado, True, "numero_orcamento", DevExpress.Utils.FormatType.Numeric,
                                       False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False,
                                        False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Orçamento", DevExpress.Data.SummaryItemType.Count, False)

            ' The orçamento faturado grid repeats the orçamentos grid's calls and arguments. It
            ' adds nome_operador_faturado after nome_vendedor and financeiro_datafinalizado after
            ' previsao_entrega. Its first column again uses Count, and the rest use Sum.
            CriaColunaGridGeral(grdViewOrcamentoFaturado, grdControlOrcamentoFaturado, False, "fantasia", DevExpress.Utils.FormatType.None,
                                     False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True,
                                     False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewOrcamentoFaturado, grdControlOrcamentoFaturado, False, "razao", DevExpress.Utils.FormatType.None,
                                    False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True,
                                    False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razão Social", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewOrcamentoFaturado, grdControlOrcamentoFaturado, False, "cnpj", DevExpress.Utils.FormatType.None,
                                   False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                   False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cnpj", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewOrcamentoFaturado, grdControlOrcamentoFaturado, False, "nome_vendedor", DevExpress.Utils.FormatType.None,
                               False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                               False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Consultor", DevExpress.Data.SummaryItemType.Sum, False)

            ' Because this extra column comes after nome_vendedor, datahora and every later column
            ' sit one place further right than in the orçamentos grid. The second extra column,
            ' after previsao_entrega, shifts the money columns by two places.
            CriaColunaGridGeral(grdViewOrcamentoFaturado, grdControlOrcamentoFaturado, False, "nome_operador_faturado", DevExpress.Utils.FormatType.None,
                               False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                               False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operador Faturamento", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewOrcamentoFaturado, grdControlOrcamentoFaturado, False, "datahora", DevExpress.Utils.FormatType.DateTime,
                        False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                        False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Operação", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewOrcamentoFaturado, grdControlOrcamentoFaturado, False, "data_base", DevExpress.Utils.FormatType.None,
                        False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                        False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Competência", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewOrcamentoFaturado, grdControlOrcamentoFaturado, False, "previsao_entrega", DevExpress.Utils.FormatType.None,
                         False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                         False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Previsão", DevExpress.Data.SummaryItemType.Sum, False)

            ' financeiro_datafinalizado passes FormatType.None, so of the four date columns in
            ' this grid only datahora is given DateTime.
            CriaColunaGridGeral(grdViewOrcamentoFaturado, grdControlOrcamentoFaturado, False, "financeiro_datafinalizado", DevExpress.Utils.FormatType.None,
                         False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                         False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Faturado", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewOrcamentoFaturado, grdControlOrcamentoFaturado, False, "total_produto", DevExpress.Utils.FormatType.Numeric,
                                False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                                False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewOrcamentoFaturado, grdControlOrcamentoFaturado, False, "valor_ipi", DevExpress.Utils.FormatType.Numeric,
                              False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                              False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Ipi", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewOrcamentoFaturado, grdControlOrcamentoFaturado, False, "total_geral", DevExpress.Utils.FormatType.Numeric,
                             False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                             False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total Geral", DevExpress.Data.SummaryItemType.Sum, False)

            utilitarios = New cls_utilitarios

            utilitarios.CarregaFonteGrid(grdViewOrcamentoFaturado)
            grdViewOrcamentoFaturado.BestFitColumns()

            ''grid de produto faturado
            CriaColunaGridGeral(grdViewProdutoFaturamento, grdControlProdutoFaturamento, True, "codigo_produto", DevExpress.Utils.FormatType.Numeric,
                                        False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Count, False)

            CriaColunaGridGeral(grdViewProdutoFaturamento, grdControlProdutoFaturamento, False, "tipo_produto", DevExpress.Utils.FormatType.None,
                               False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                               False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Tipo", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutoFaturamento, grdControlProdutoFaturamento, False, "descricao", DevExpress.Utils.FormatType.None,
                              False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                              False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False)

            ' As in the produto do orçamento grid, valor_unitario passes False in the ninth
            ' argument while the other money columns pass True.
            CriaColunaGridGeral(grdViewProdutoFaturamento, grdControlProdutoFaturamento, False, "valor_unitario", DevExpress.Utils.FormatType.Numeric,
                                    False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                                    False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "V.Unitário", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutoFaturamento, grdControlProdutoFaturamento, False, "qtd", DevExpress.Utils.FormatType.Numeric,
                        False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                        False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutoFaturamento, grdControlProdutoFaturamento, False, "und", DevExpress.Utils.FormatType.None,
                         False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                         False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutoFaturamento, grdControlProdutoFaturamento, False, "subtotal", DevExpress.Utils.FormatType.Numeric,
                        False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                        False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "SubTotal", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutoFaturamento, grdControlProdutoFaturamento, False, "desconto", DevExpress.Utils.FormatType.Numeric,
                                 False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                                 False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Desconto", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutoFaturamento, grdControlProdutoFaturamento, False, "acrescimo", DevExpress.Utils.FormatType.Numeric,
                         False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                         False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Acréscimo", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutoFaturamento, grdControlProdutoFaturamento, False, "total_produto", DevExpress.Utils.FormatType.Numeric,
                                   False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                                   False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutoFaturamento, grdControlProdutoFaturamento, False, "valor_ipi", DevExpress.Utils.FormatType.Numeric,
                              False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                              False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "V.Ipi", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutoFaturamento, grdControlProdutoFaturamento, False, "total_geral", DevExpress.Utils.FormatType.Numeric,
                           False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                           False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total Geral", DevExpress.Data.SummaryItemType.Sum, False)

            ' "numero_serie" is the last column of the invoiced product grid. It has no
            ' counterpart in the open-quote product grid.
            CriaColunaGridGeral(grdViewProdutoFaturamento, grdControlProdutoFaturamento, False, "numero_serie", DevExpress.Utils.FormatType.None,
                         False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                         False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Série", DevExpress.Data.SummaryItemType.Sum, False)

            utilitarios = New cls_utilitarios

            utilitarios.CarregaFonteGrid(grdViewProdutoFaturamento)
            grdViewProdutoFaturamento.BestFitColumns()

            ''grid de faturamento
            CriaColunaGridGeral(grdViewFaturamento, grdControlFaturamento, True, "numero_conta", DevExpress.Utils.FormatType.Numeric,
                                    False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Conta", DevExpress.Data.SummaryItemType.Count, False)


            ' numero_conta, the call above, is this grid's Count column, like the first column of
            ' the orçamentos, product and faturado grids. For three rows with account numbers 7, 8
            ' and 9, Count gives 3 where Sum would give 24. Every call from here on uses Sum.
            CriaColunaGridGeral(grdViewFaturamento, grdControlFaturamento, False, "descricao_especie", DevExpress.Utils.FormatType.None,
                               False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                               False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False)

            ' The text "Espécie" matches a lançamento column name, but on this view the lookup key
            ' would be tipo_especie. This method makes no Columns(...) lookup on this view.
            CriaColunaGridGeral(grdViewFaturamento, grdControlFaturamento, False, "tipo_especie", DevExpress.Utils.FormatType.None,
                       False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                       False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Espécie", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewFaturamento, grdControlFaturamento, False, "vencimento", DevExpress.Utils.FormatType.None,
                               False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True,
                               False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Vencimento", DevExpress.Data.SummaryItemType.Sum, False)

            ' Here "Valor Bruto" is only the text passed near the end for the field valor. In the
            ' lançamento grid, "Valor Bruto" is the column name used by Columns(...) and carries
            ' txtVlLiquido. No column in this grid receives a ColumnEdit.
            CriaColunaGridGeral(grdViewFaturamento, grdControlFaturamento, False, "valor", DevExpress.Utils.FormatType.Numeric,
                        False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                        False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Bruto", DevExpress.Data.SummaryItemType.Sum, False)

            ' This grid captions the "desconto" field as "Desconto/Taxa", while the product grids
            ' caption theirs "Desconto".
            CriaColunaGridGeral(grdViewFaturamento, grdControlFaturamento, False, "desconto", DevExpress.Utils.FormatType.Numeric,
                      False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                      False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Desconto/Taxa", DevExpress.Data.SummaryItemType.Sum, False)

            ' The money columns of this grid, valor, desconto, acrescimo and liquido, share one
            ' argument set and differ only in the two strings.
            CriaColunaGridGeral(grdViewFaturamento, grdControlFaturamento, False, "acrescimo", DevExpress.Utils.FormatType.Numeric,
                      False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                      False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Acréscimo", DevExpress.Data.SummaryItemType.Sum, False)

            ' liquido is bound as its own column, and nothing in this method derives it from the
            ' others. For a row with valor 100, desconto 5 and acrescimo 2, the grid shows
            ' whatever liquido value the data carries, and each column's Sum is taken on its own.
            CriaColunaGridGeral(grdViewFaturamento, grdControlFaturamento, False, "liquido", DevExpress.Utils.FormatType.Numeric,
                   False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True,
                   False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Líquido", DevExpress.Data.SummaryItemType.Sum, False)

            ' obs passes True in the twelfth argument, like fantasia and razao in the two quote
            ' grids, and it is the last column created in this method.
            CriaColunaGridGeral(grdViewFaturamento, grdControlFaturamento, False, "obs", DevExpress.Utils.FormatType.None,
                         False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True,
                         False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Observação", DevExpress.Data.SummaryItemType.Sum, False)


            ' No new instance is created for this grid. It reuses the one created for the invoiced
            ' product grid, so that assignment must stay above this call.
            utilitarios.CarregaFonteGrid(grdViewFaturamento)

            ' With this fit, all six views have had their font step and fit. A failure anywhere
            ' above leaves at least this view without them.
            grdViewFaturamento.BestFitColumns()

            ' This is reached only when every step succeeded. After an exception, utilitarios
            ' still holds the last instance.
            utilitarios = Nothing

        Catch ex As Exception
            ' Inside this Catch, Err carries the number and description of the caught exception.
            ' CStr turns the number into text for GravaErroGeral. The exception is not rethrown,
            ' so the form continues with whatever grids were built before the failure.
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try
    End Sub

#End Region

End Class
