' Builds the column layout of fifteen DevExpress grid views on this form, all inside one method
' and one Try block. For each view it calls CriaColunaGridGeral once per column, passing the view,
' its grid control, the caption and a long fixed list of flags, format strings and summary
' settings. It then gives the header, row and footer panels one shared bold font and fits the
' column widths. grdViewLancamento also gets repository editors wired to the form's key and
' value-change handlers. A progress bar from a fresh cls_utilitarios advances in three steps and
' is closed at the end, and any exception is passed to GravaErroGeral.
Partial Class frm_financeiro_concilia_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs once the grid views and grid controls exist, since every call below uses them. Each
    ''' grid section follows the same order. First its columns are created with CriaColunaGridGeral
    ''' in call order. Then any custom editors are attached by looking columns up by their strings.
    ''' Last, the shared bold font is set on the header, row and footer panels and BestFitColumns is
    ''' called.
    ''' </summary>
    Public Sub CriacaoEstruturaGrid()
        ' Everything below runs under one handler. If any call throws, control jumps to the Catch
        ' and this method sets up none of the grids after that point. The progress bar is not
        ' closed either, because BarraProgressoFecha sits inside the Try.
        Try

            '---------------------------------------------------------------------------------------
            Utilitarios = Nothing
            ' A fresh cls_utilitarios replaces whatever the Utilitarios field held, so every
            ' progress-bar call below acts on this one instance. The Nothing assignment just
            ' before it only drops the old reference.
            Utilitarios = New cls_utilitarios
            ' The progress bar is set up against frm_principal before any column work starts, so
            ' it can be shown during the long run of CriaColunaGridGeral calls that follows.
            Utilitarios.BarraProgressoInicializa(frm_principal)
            ' My.Application.DoEvents processes the pending Windows messages, so the newly
            ' initialised bar gets a chance to paint before the UI thread is tied up building
            ' columns.
            My.Application.DoEvents()
            ' Each of the three progress updates in this method passes 3 as the first argument and
            ' the same message text. The second argument is 1 here, 2 after
            ' grdViewResumoFinanceiro and 3 at the end.
            Utilitarios.BarraProgressoEditaValor(3, 1, "Aguarde montando formulário...")


            '---------------------------------------------------------------------------------------
            Dim FontStyleFechamentos As Font = New Font(grdViewFechamentos.Appearance.Row.Font.Name, 8, FontStyle.Bold)
            ' In each grid's first call the third argument is True, and every later call in that
            ' grid passes False. The first calls also pass False as the sixteenth argument and
            ' True as the nineteenth, where later calls pass True and False. The seventeenth
            ' argument is True in every first call except those of grdViewPedidos and
            ' grdViewAlertas.
            CriaColunaGridGeral(grdViewFechamentos, grdControlFechamentos, True, "Nº Fechamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Within one grid, the non-first calls mostly share one argument list. They differ in
            ' the caption, the FormatType, the sixth argument, the format string and the ninth and
            ' tenth flags. A new column can therefore be added by copying a neighbouring call of
            ' the same kind and changing those positions.
            CriaColunaGridGeral(grdViewFechamentos, grdControlFechamentos, False, "Nº Caixa", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' {0:c2} is the .NET currency format with two decimals in the current culture: 1234.5
            ' shows as R$ 1.234,50 under pt-BR and $1,234.50 under en-US. Every call in this
            ' method that passes {0:c2} also passes FormatType.Numeric.
            CriaColunaGridGeral(grdViewFechamentos, grdControlFechamentos, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The date columns here pass FormatType.None and an empty format string, so no date
            ' pattern is requested by this call. To show a particular pattern, both positions
            ' would have to change.
            CriaColunaGridGeral(grdViewFechamentos, grdControlFechamentos, False, "Data Abertura", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFechamentos, grdControlFechamentos, False, "Data Fechamento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFechamentos, grdControlFechamentos, False, "Operador (AB)", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFechamentos, grdControlFechamentos, False, "Gerente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFechamentos, grdControlFechamentos, False, "Periodo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Ocorrência is the only call in the method whose twelfth argument is True; every
            ' other call passes False in that position.
            CriaColunaGridGeral(grdViewFechamentos, grdControlFechamentos, False, "Ocorrência", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Here BestFitColumns runs after the bold font is assigned, as it also does for
            ' the other grids. Column widths are fitted to the font in effect when
            ' BestFitColumns is called.
            grdViewFechamentos.Appearance.HeaderPanel.Font = FontStyleFechamentos
            grdViewFechamentos.Appearance.Row.Font = FontStyleFechamentos
            grdViewFechamentos.Appearance.FooterPanel.Font = FontStyleFechamentos
            ' BestFitColumns measures the captions and whatever rows are loaded at the moment of
            ' the call. If the view has no data yet, the widths follow the captions, and later
            ' data loads are not refitted unless it is called again.
            grdViewFechamentos.BestFitColumns()

            '---------------------------------------------------------------------------------------
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, True, "Pagamentos", DevExpress.Utils.FormatType.None, False, True, "", False, True, False, False, "", False, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Espécie", DevExpress.Utils.FormatType.None, False, True, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Caixa, Sistema and Caixa (-) Sistema are currency columns with the ninth argument
            ' True. This call computes no difference. It only defines how values placed in the
            ' column are shown, e.g. 4.5 as R$ 4,50 under pt-BR.
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Caixa", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Sistema", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Caixa (-) Sistema", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' As with the closings grid, widths are fitted after the bold font is applied.
            grdViewResumo.Appearance.HeaderPanel.Font = FontStyleFechamentos
            grdViewResumo.Appearance.Row.Font = FontStyleFechamentos
            grdViewResumo.Appearance.FooterPanel.Font = FontStyleFechamentos
            grdViewResumo.BestFitColumns()

            '---------------------------------------------------------------------------------------
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, True, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", False, 0, False, True, True, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' In grdViewLancamento, id, Operador, Id Credor/Devedor, Acrêscimo and id Banco pass
            ' False as the tenth argument, and every other column of this grid passes True.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' In this grid the sixth argument is True for Id Credor/Devedor, Valor Bruto,
            ' Desconto, Acrêscimo, Dias Rec., Data Recebimento, Observação and id Banco. All five
            ' columns that receive a custom ColumnEdit below are among them.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Id Credor/Devedor", DevExpress.Utils.FormatType.None, True, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Forma Recebimento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Columns("Forma Recebimento") finds the column by the string that CriaColunaGridGeral
            ' registered, so this lookup must come after that call and use exactly the same text.
            ' If the strings ever differ, no column is found, setting Fixed throws and the Catch
            ' skips every grid after this point. FixedStyle.Left pins the column to the left edge,
            ' so it stays in view while the other columns scroll horizontally.
            Me.grdViewLancamento.Columns("Forma Recebimento").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left

            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Espécie", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The repository editors are local objects. Once one is assigned through ColumnEdit,
            ' the column keeps the reference, and the handlers added to it fire for the in-place
            ' editors the grid opens from that item.
            Dim CustomEditIdCredorDevedor As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            Dim customTextEditDiasRecebimentos As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            ' Keystrokes in the cells that use this editor go to txtDiasRecebimento_KeyPress. The
            ' editor is attached to the Dias Rec. column after that column is created further
            ' down.
            With customTextEditDiasRecebimentos
                AddHandler .KeyPress, AddressOf txtDiasRecebimento_KeyPress
            End With
            Dim CustomEditIdCredorDevedor1 As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            Dim customEditCboDiasSemanas As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
            Dim CustomEditValorBruto As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            Dim CustomEditIdCredorDevedor_mask As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            Dim CustomEditIdCredorDevedor_mask1 As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

            ' ReadOnly stops text being typed into Id Credor/Devedor cells, but KeyDown still
            ' reaches txtCredorDevedor_KeyDown, so keys pressed in the cell are handled by the
            ' form instead of edited in. The yellow back colour applies only while the cell editor
            ' has focus.
            With CustomEditIdCredorDevedor
                .ReadOnly = True
                .AppearanceFocused.BackColor = Color.Yellow
                AddHandler .KeyDown, AddressOf txtCredorDevedor_KeyDown
            End With
            ' This uses the same lookup rule as Forma Recebimento: the string must match the
            ' caption passed to CriaColunaGridGeral above, and the line must follow that call.
            Me.grdViewLancamento.Columns("Id Credor/Devedor").ColumnEdit = CustomEditIdCredorDevedor

            With CustomEditIdCredorDevedor1
                AddHandler .EditValueChanged, AddressOf txtIdCredorDevedor_EditValueChanged
                AddHandler .KeyPress, AddressOf txtIdCredorDevedor_KeyPress
                AddHandler .KeyDown, AddressOf txtIdCredorDevedor_KeyDown
            End With

            ' CustomEditIdCredorDevedor_mask and CustomEditIdCredorDevedor_mask1 get only the
            ' shared txtIdCredorDevedor_KeyPress handler. Acrêscimo uses _mask and Desconto uses
            ' _mask1, so neither column gets the EditValueChanged or KeyUp handling that Valor
            ' Bruto gets.
            With CustomEditIdCredorDevedor_mask
                AddHandler .KeyPress, AddressOf txtIdCredorDevedor_KeyPress
            End With

            With CustomEditIdCredorDevedor_mask1
                AddHandler .KeyPress, AddressOf txtIdCredorDevedor_KeyPress
            End With


            ' Taxa% is numeric but has no format string and passes False as the ninth argument,
            ' unlike the currency columns that follow it.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Taxa%", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Valor Bruto, Desconto, Acrêscimo and Líquido all use {0:c2} with the ninth argument
            ' True. Of these four, only Líquido passes False as the sixth argument and gets no
            ' custom editor.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Valor Bruto", DevExpress.Utils.FormatType.Numeric, True, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The editor is attached before its handlers are added below. This still works because
            ' the column holds this same repository item object, so handlers added afterwards
            ' apply to its cells.
            Me.grdViewLancamento.Columns("Valor Bruto").ColumnEdit = CustomEditValorBruto
            ' DefaultBoolean.True turns the horizontal row lines on for this view, whatever the
            ' default would otherwise be.
            Me.grdViewLancamento.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.True

            ' Valor Bruto shares txtIdCredorDevedor_EditValueChanged, _KeyPress and _KeyUp with
            ' the Id Credor/Devedor editors, so a change to any of those handlers affects this
            ' column as well.
            With CustomEditValorBruto
                .AppearanceFocused.BackColor = Color.Yellow
                AddHandler .EditValueChanged, AddressOf txtIdCredorDevedor_EditValueChanged
                AddHandler .KeyPress, AddressOf txtIdCredorDevedor_KeyPress
                AddHandler .KeyUp, AddressOf txtIdCredorDevedor_KeyUp
            End With

            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Desconto", DevExpress.Utils.FormatType.Numeric, True, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Me.grdViewLancamento.Columns("Desconto").ColumnEdit = CustomEditIdCredorDevedor_mask1

            With CustomEditIdCredorDevedor1
                AddHandler .EditValueChanged, AddressOf txtIdCredorDevedor_EditValueChanged
                AddHandler .KeyPress, AddressOf txtIdCredorDevedor_KeyPress
                AddHandler .KeyDown, AddressOf txtIdCredorDevedor_KeyDown
            End With


            ' Acrêscimo passes False as the tenth argument while Desconto above passes True, even
            ' though both are currency columns with the ninth argument True.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Acrêscimo", DevExpress.Utils.FormatType.Numeric, True, True, "{0:c2}", True, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Me.grdViewLancamento.Columns("Acrêscimo").ColumnEdit = CustomEditIdCredorDevedor_mask
            ' Líquido gets no ColumnEdit in this method, so its cells use whatever editor
            ' CriaColunaGridGeral leaves on the column.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Líquido", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Data Emissão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The combo box is filled with seven weekday names in a fixed order from SEGUNDA to
            ' DOMINGO, and the drop-down lists them in the order they are added.
            With customEditCboDiasSemanas
                .Items.Add("SEGUNDA")
                .Items.Add("TERÇA")
                .Items.Add("QUARTA")
                .Items.Add("QUINTA")
                .Items.Add("SEXTA")
                .Items.Add("SABADO")
                .Items.Add("DOMINGO")
                ' HideTextEditor makes the combo's text box non-editable, so a value can only be
                ' picked from these seven items, not typed.
                .TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            End With

            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Dia Depósito", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Dias Rec. is numeric with no format string and passes True as the sixth argument.
            ' The customTextEditDiasRecebimentos editor built earlier is attached to it on the
            ' next line.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Dias Rec.", DevExpress.Utils.FormatType.Numeric, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Attaching the editor here, once the column exists, is what connects
            ' txtDiasRecebimento_KeyPress to these cells.
            Me.grdViewLancamento.Columns("Dias Rec.").ColumnEdit = customTextEditDiasRecebimentos

            ' Data Recebimento and Observação pass True as the sixth argument like the edited
            ' money columns, but neither receives a custom editor in this method.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Data Recebimento", DevExpress.Utils.FormatType.None, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Observação", DevExpress.Utils.FormatType.None, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' id Banco passes True as the sixth argument and False as the tenth, the same
            ' combination as Id Credor/Devedor, but with FormatType.Numeric instead of None.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "id Banco", DevExpress.Utils.FormatType.Numeric, True, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Instituição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Plano 1 to Plano 4 use identical arguments apart from the caption, so only the
            ' string each is registered under tells them apart.
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Plano 1", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Plano 2", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Plano 3", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Plano 4", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' grdViewLancamento gets the shared font only after all its columns and custom editors
            ' exist, so the width fitting that follows covers every column of this grid.
            Me.grdViewLancamento.Appearance.HeaderPanel.Font = FontStyleFechamentos
            Me.grdViewLancamento.Appearance.Row.Font = FontStyleFechamentos
            Me.grdViewLancamento.Appearance.FooterPanel.Font = FontStyleFechamentos
            Me.grdViewLancamento.BestFitColumns()

            '---------------------------------------------------------------------------------------
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, True, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' id, id Credor, Setor Cadastro Credor, id Banco and id Forma Pagamento are the
            ' columns of this grid that pass False as the tenth argument. Every other column here
            ' passes True.
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "id Credor", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Setor Cadastro Credor", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Razão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Valor is the only currency column in grdViewPagamentos and the only one in this grid
            ' with the ninth argument True.
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Observação is the only column of this grid with the sixth argument True. As in
            ' grdViewLancamento, it receives no custom editor here.
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Observação", DevExpress.Utils.FormatType.None, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Plano Despesa 1 to 4 and Plano Receita 1 to 4 share identical arguments, so only
            ' their captions distinguish them.
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Plano Despesa 1", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Plano Despesa 2", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Plano Despesa 3", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Plano Despesa 4", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "id Banco", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Instituição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "id Forma Pagamento", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Forma Pagamento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Espécie", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Plano Receita 1", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Plano Receita 2", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Plano Receita 3", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Plano Receita 4", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Data Emissão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Data Pagamento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            Me.grdViewPagamentos.Appearance.HeaderPanel.Font = FontStyleFechamentos
            Me.grdViewPagamentos.Appearance.Row.Font = FontStyleFechamentos
            Me.grdViewPagamentos.Appearance.FooterPanel.Font = FontStyleFechamentos
            Me.grdViewPagamentos.BestFitColumns()

            '---------------------------------------------------------------------------------------
            CriaColunaGridGeral(grdViewResumoFinanceiro, grdControlResumoFinanceiro, True, "Pagamentos", DevExpress.Utils.FormatType.None, False, True, "", False, True, False, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewResumoFinanceiro, grdControlResumoFinanceiro, False, "Espécie", DevExpress.Utils.FormatType.None, False, True, "", False, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewResumoFinanceiro, grdControlResumoFinanceiro, False, "Caixa", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewResumoFinanceiro, grdControlResumoFinanceiro, False, "Sistema", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewResumoFinanceiro, grdControlResumoFinanceiro, False, "Caixa (-) Sistema", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Financeiro and Financeiro (-) Sistema reuse the currency layout of Caixa and Caixa
            ' (-) Sistema: FormatType.Numeric, {0:c2} and True as the ninth argument.
            CriaColunaGridGeral(grdViewResumoFinanceiro, grdControlResumoFinanceiro, False, "Financeiro", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewResumoFinanceiro, grdControlResumoFinanceiro, False, "Financeiro (-) Sistema", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewResumoFinanceiro.Appearance.HeaderPanel.Font = FontStyleFechamentos
            grdViewResumoFinanceiro.Appearance.Row.Font = FontStyleFechamentos
            grdViewResumoFinanceiro.Appearance.FooterPanel.Font = FontStyleFechamentos
            grdViewResumoFinanceiro.BestFitColumns()

            ' The second progress update falls after the summary grids and before the item grids.
            Utilitarios.BarraProgressoEditaValor(3, 2, "Aguarde montando formulário...")

            '---------------------------------------------------------------------------------------
            CriaColunaGridGeral(grdViewCuponsProdutos, grdControlCuponsProdutos, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCuponsProdutos, grdControlCuponsProdutos, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Valor Unitário and Qtd pass False as the ninth argument, while SubTotal, Acréscimo,
            ' Desconto, Serviço and Total pass True. The same split between unit values and
            ' amounts appears in the other item grids below.
            CriaColunaGridGeral(grdViewCuponsProdutos, grdControlCuponsProdutos, False, "Valor Unitário", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' {0:n3} is the .NET number format with group separators and three decimals. A
            ' quantity of 1.5 shows as 1.500 under en-US and 1,500 under pt-BR, and 2500 shows as
            ' 2,500.000 or 2.500,000.
            CriaColunaGridGeral(grdViewCuponsProdutos, grdControlCuponsProdutos, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCuponsProdutos, grdControlCuponsProdutos, False, "Und", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' SubTotal is the only column of this grid that passes False as the tenth argument.
            CriaColunaGridGeral(grdViewCuponsProdutos, grdControlCuponsProdutos, False, "SubTotal", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCuponsProdutos, grdControlCuponsProdutos, False, "Acréscimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCuponsProdutos, grdControlCuponsProdutos, False, "Desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCuponsProdutos, grdControlCuponsProdutos, False, "Serviço", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCuponsProdutos, grdControlCuponsProdutos, False, "Total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCuponsProdutos, grdControlCuponsProdutos, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCuponsProdutos, grdControlCuponsProdutos, False, "Atendente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCuponsProdutos, grdControlCuponsProdutos, False, "Nº Ctrl", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCuponsProdutos, grdControlCuponsProdutos, False, "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewCuponsProdutos.Appearance.HeaderPanel.Font = FontStyleFechamentos
            grdViewCuponsProdutos.Appearance.Row.Font = FontStyleFechamentos
            grdViewCuponsProdutos.Appearance.FooterPanel.Font = FontStyleFechamentos
            grdViewCuponsProdutos.BestFitColumns()

            '---------------------------------------------------------------------------------------
            CriaColunaGridGeral(grdViewCuponsRecebimentos, grdControlCuponsRecebimentos, True, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCuponsRecebimentos, grdControlCuponsRecebimentos, False, "Espécie", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCuponsRecebimentos, grdControlCuponsRecebimentos, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewCuponsRecebimentos.Appearance.HeaderPanel.Font = FontStyleFechamentos
            grdViewCuponsRecebimentos.Appearance.Row.Font = FontStyleFechamentos
            grdViewCuponsRecebimentos.Appearance.FooterPanel.Font = FontStyleFechamentos
            grdViewCuponsRecebimentos.BestFitColumns()

            '---------------------------------------------------------------------------------------
            CriaColunaGridGeral(grdViewProdutosCancelados, grdControlProdutosCancelados, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosCancelados, grdControlProdutosCancelados, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosCancelados, grdControlProdutosCancelados, False, "Valor Unitário", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosCancelados, grdControlProdutosCancelados, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutosCancelados, grdControlProdutosCancelados, False, "Total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosCancelados, grdControlProdutosCancelados, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosCancelados, grdControlProdutosCancelados, False, "Op.Caixa", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosCancelados, grdControlProdutosCancelados, False, "Gerente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosCancelados, grdControlProdutosCancelados, False, "Módulo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosCancelados, grdControlProdutosCancelados, False, "Nº Ctrl", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosCancelados, grdControlProdutosCancelados, False, "Período", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosCancelados, grdControlProdutosCancelados, False, "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosCancelados, grdControlProdutosCancelados, False, "Motivo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewProdutosCancelados.Appearance.HeaderPanel.Font = FontStyleFechamentos
            grdViewProdutosCancelados.Appearance.Row.Font = FontStyleFechamentos
            grdViewProdutosCancelados.Appearance.FooterPanel.Font = FontStyleFechamentos
            grdViewProdutosCancelados.BestFitColumns()
            '---------------------------------------------------------------------------------------
            CriaColunaGridGeral(grdViewRetiradas, grdControlRetiradas, True, "Operador Cx", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRetiradas, grdControlRetiradas, False, "Gerente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRetiradas, grdControlRetiradas, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRetiradas, grdControlRetiradas, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRetiradas, grdControlRetiradas, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewRetiradas.Appearance.HeaderPanel.Font = FontStyleFechamentos
            grdViewRetiradas.Appearance.Row.Font = FontStyleFechamentos
            grdViewRetiradas.Appearance.FooterPanel.Font = FontStyleFechamentos
            grdViewRetiradas.BestFitColumns()

            '---------------------------------------------------------------------------------------
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "V.Unitário", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Nº Origem", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Nº Destino", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Operador Caixa", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Gerente", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Período", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewTransferencia.Appearance.HeaderPanel.Font = FontStyleFechamentos
            grdViewTransferencia.Appearance.Row.Font = FontStyleFechamentos
            grdViewTransferencia.Appearance.FooterPanel.Font = FontStyleFechamentos
            grdViewTransferencia.BestFitColumns()

            '---------------------------------------------------------------------------------------
            CriaColunaGridGeral(grdViewBalcaoDesistencia, grdControlBalcaoDesistencia, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewBalcaoDesistencia, grdControlBalcaoDesistencia, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewBalcaoDesistencia, grdControlBalcaoDesistencia, False, "Valor Unitário", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewBalcaoDesistencia, grdControlBalcaoDesistencia, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewBalcaoDesistencia, grdControlBalcaoDesistencia, False, "Total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewBalcaoDesistencia, grdControlBalcaoDesistencia, False, "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewBalcaoDesistencia, grdControlBalcaoDesistencia, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewBalcaoDesistencia, grdControlBalcaoDesistencia, False, "Operador Caixa", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewBalcaoDesistencia, grdControlBalcaoDesistencia, False, "Gerente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewBalcaoDesistencia.Appearance.HeaderPanel.Font = FontStyleFechamentos
            grdViewBalcaoDesistencia.Appearance.Row.Font = FontStyleFechamentos
            grdViewBalcaoDesistencia.Appearance.FooterPanel.Font = FontStyleFechamentos
            grdViewBalcaoDesistencia.BestFitColumns()

            '---------------------------------------------------------------------------------------
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, True, "Módulo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Nº Ctrl", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Fechamentos", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Expedição", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Transferência", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Excluídos", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Descontos", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewPedidos.Appearance.HeaderPanel.Font = FontStyleFechamentos
            grdViewPedidos.Appearance.Row.Font = FontStyleFechamentos
            grdViewPedidos.Appearance.FooterPanel.Font = FontStyleFechamentos
            grdViewPedidos.BestFitColumns()

            '---------------------------------------------------------------------------------------
            CriaColunaGridGeral(grdViewAlertas, grdControlAlertas, True, "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewAlertas, grdControlAlertas, False, "Módulo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewAlertas, grdControlAlertas, False, "Nº Ctrl", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewAlertas.Appearance.HeaderPanel.Font = FontStyleFechamentos
            grdViewAlertas.Appearance.Row.Font = FontStyleFechamentos
            grdViewAlertas.Appearance.FooterPanel.Font = FontStyleFechamentos
            grdViewAlertas.BestFitColumns()

            ' These options apply to master-detail rows of grdViewAlertas. AllowExpandEmptyDetails
            ' lets a row expand even when its detail has no rows, AllowZoomDetail lets a detail be
            ' zoomed to fill the grid, and ShowDetailTabs shows a tab for each detail relation.
            ' All three are set before CriaEstruturaAlertas runs.
            Me.grdViewAlertas.OptionsDetail.AllowExpandEmptyDetails = True
            Me.grdViewAlertas.OptionsDetail.AllowZoomDetail = True
            Me.grdViewAlertas.OptionsDetail.ShowDetailTabs = True

            ' CriaEstruturaAlertas runs after grdViewAlertas has its columns, font and detail
            ' options, and before the history grids. An exception from it lands in the same Catch
            ' and stops the remaining setup.
            CriaEstruturaAlertas()

            '---------------------------------------------------------------------------------------
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, True, "Nº Fechamento", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Count, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Operador Caixa", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Gerente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Operador Financeiro", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Data Abertura", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Data Fechamento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Data Conciliação", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewHistorico.Appearance.HeaderPanel.Font = FontStyleFechamentos
            grdViewHistorico.Appearance.Row.Font = FontStyleFechamentos
            grdViewHistorico.Appearance.FooterPanel.Font = FontStyleFechamentos
            grdViewHistorico.BestFitColumns()

            '---------------------------------------------------------------------------------------
            CriaColunaGridGeral(grdViewHistoricoResumo, grdControlHistoricoResumo, True, "Pagamentos", DevExpress.Utils.FormatType.None, False, True, "", False, True, False, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistoricoResumo, grdControlHistoricoResumo, False, "Espécie", DevExpress.Utils.FormatType.None, False, True, "", False, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistoricoResumo, grdControlHistoricoResumo, False, "Caixa", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistoricoResumo, grdControlHistoricoResumo, False, "Sistema", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistoricoResumo, grdControlHistoricoResumo, False, "Caixa (-) Sistema", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistoricoResumo, grdControlHistoricoResumo, False, "Financeiro", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistoricoResumo, grdControlHistoricoResumo, False, "Financeiro (-) Sistema", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewHistoricoResumo.Appearance.HeaderPanel.Font = FontStyleFechamentos
            grdViewHistoricoResumo.Appearance.Row.Font = FontStyleFechamentos
            grdViewHistoricoResumo.Appearance.FooterPanel.Font = FontStyleFechamentos
            grdViewHistoricoResumo.BestFitColumns()

            '---------------------------------------------------------------------------------------
            Utilitarios.BarraProgressoEditaValor(3, 3, "Aguarde montando formulário...")
            ' BarraProgressoFecha closes the bar only on the success path. It sits inside the Try,
            ' so an exception skips it.
            Utilitarios.BarraProgressoFecha()

        Catch ex As Exception
            ' Visual Basic fills Err.Number and Err.Description from the caught exception, so
            ' GravaErroGeral receives those fields as well as the exception object. The exception
            ' is not rethrown, so the caller carries on as if the method had returned normally.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
End Class
