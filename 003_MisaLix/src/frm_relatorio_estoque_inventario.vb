''' <summary>
''' Builds an inventory report on screen and on paper from a date range, the companies checked in
''' grdViewEmpresa, a purchase or sale unit, an active or excluded situation and the option focused
''' in grdViewParametroOpcao. The Load handler runs CriaEstruturaGrid first, so the column names
''' used later with Columns.Item already exist; then it fills the option list, the companies, the
''' saved reports and the situation combo. GerarRelatorioInventario validates the input and loads
''' rows through cls_inventario into grdControlInventarios. It then hides, shows, orders and groups
''' columns according to the option's "Comando" text, and applies a stored layout when the row's
''' Status is "Manual". Saved layouts are written, read and deleted through cls_utilitarios with
''' IdlojaCadastro set to Idloja. The utilitarios field is shared and several methods set it to
''' Nothing after use, so every method that needs it first checks IsNothing and recreates it.
''' </summary>
Public Class frm_relatorio_estoque_inventario

    'Propriedades para manipular banco de dados
    Private Inventario As cls_inventario
    ''' <summary>
    ''' Recreated on each call to Imprimir, so no state carries over from an earlier print.
    ''' </summary>
    Private RelatorioInventario As cls_relatorio_inventario
    ''' <summary>
    ''' Shared helper that is created lazily. CarregaListaEmpresas, Imprimir, SalvaRelatorio and
    ''' ExcluiRelatorioFavorito set it to Nothing when they finish. GerarRelatorioInventario keeps
    ''' it because it drives the progress bar.
    ''' </summary>
    Dim utilitarios As cls_utilitarios


    ''' <summary>
    ''' Steps run in a fixed order: dates, then companies, then the focused option, then the
    ''' progress bar, then the data load, then the column layout. Each check exits before the bar is
    ''' opened, so an early exit leaves nothing to close. The column work at the end needs the grid
    ''' to already hold the loader's columns.
    ''' </summary>
    Private Sub GerarRelatorioInventario()
        Try

            'verifico se as datas estão preenchidas

            If IsDate(dtpinicial.Text) = False Then
                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If IsDate(dtpfinal.Text) = False Then
                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' These parsed dates are used only for the order check. The loader below receives the
            ' editors' EditValue instead.
            Dim Datainicio As Date = CDate(dtpinicial.Text)
            Dim Datafim As Date = CDate(dtpfinal.Text)

            ' Equal dates pass. For example, 10/05 to 10/05 is accepted as a single-day range.
            If Datainicio > Datafim Then
                MsgBox("Data inicial superior a data final,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            dtpinicial.Focus()
            'verifico se a empresa foi selecionada
            Dim qtd As Double
            ' The count of checked companies. VerificaEmpresaSelecionada shows its own message
            ' when the count is zero, so this line exits silently. The count is kept for later:
            ' above 1, the rows are grouped by Loja.
            qtd = VerificaEmpresaSelecionada()
            If qtd <= 0 Then Exit Sub


            'verifico se foi selecionado um relatorio
            Dim Rowrelatorio As DataRow
            ' The focused option decides the layout through Comando, and through Status and
            ' Descrição for saved layouts. If no row is focused, the method ends without a
            ' message.
            Rowrelatorio = grdViewParametroOpcao.GetFocusedDataRow

            If IsNothing(Rowrelatorio) Then
                Exit Sub
            End If

            'verifico se a unidade esta selecionada 
            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
            Dim Unidade As String
            Dim Situacao As Boolean

            ' Radio index 0 means the purchase unit and any other index means "Venda". The string
            ' goes to the loader and later decides whether Fator stays visible.
            Unidade = IIf(rdgUnidade.SelectedIndex = 0, "Compra", "Venda")
            ' Index 0 of cmbSituacaoInventario is "ATIVO", as filled in CarregaCombo, so True
            ' selects active inventories and False selects "EXCLUIDO".
            Situacao = IIf(cmbSituacaoInventario.SelectedIndex = 0, True, False)

            ' Opened before the load. BarraProgressoFecha is called on the load-failure path and
            ' again after the layout is finished.
            utilitarios.BarraProgressoInicializa(Me)


            ' A separate Try, so a load error is shown to the user and the bar is closed. The grid
            ' keeps its previous DataSource because the assignment never runs.
            Try
                Inventario = New cls_inventario

                ' The loader receives the same cls_utilitarios instance that opened the bar.
                Inventario.DadosOperacional.utilitariosBarra = utilitarios
                ' This call on the company grid runs before IdlojaCadastro is read on the next
                ' line, and the loader takes its store list from that property.
                utilitarios.CarregaEmpresasSelecionadas(grdViewEmpresa)
                Inventario.DadosOperacional.Lojas = utilitarios.IdlojaCadastro


                grdControlInventarios.DataSource = Inventario.CarregaListaRelatorioInventario(dtpinicial.EditValue, dtpfinal.EditValue, Unidade, Situacao)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                utilitarios.BarraProgressoFecha()
                Exit Sub
            End Try



            'Exibe a coluna de localização empresa 
            PadraoFiltro(grdViewInventarios)

            ' Hidden again on every run, so columns revealed by an earlier option or by a saved
            ' layout do not stay visible. The Select below turns on only what each option needs.
            grdViewInventarios.Columns.Item("Und. Qtd. Ant.").Visible = False
            grdViewInventarios.Columns.Item("V. Qtd. Ant.").Visible = False
            grdViewInventarios.Columns.Item("V. Qtd. Inf.").Visible = False
            grdViewInventarios.Columns.Item("Und. Qtd. Dif.").Visible = False
            grdViewInventarios.Columns.Item("V. Dif.").Visible = False
            grdViewInventarios.Columns.Item("Nome Operador da Contagem").Visible = False
            grdViewInventarios.Columns.Item("Data do Inventário").Visible = False
            grdViewInventarios.Columns.Item("idLoja").Visible = False
            grdViewInventarios.Columns.Item("Loja").Visible = False

            grdViewInventarios.Columns.Item("Grupo").Visible = False
            grdViewInventarios.Columns.Item("SubGrupo").Visible = False


            ' Removes the grouping from the previous run before new GroupIndex values are set. For
            ' example, without it, Observação grouped by the first option would stay grouped after
            ' switching to the second option, which only hides it.
            grdViewInventarios.ClearGrouping()

            ' With two or more checked companies, Loja becomes the outer group. Under option 1 the
            ' order is then Loja, Nº Inventário, Setor do Inventário, Observação. With a single
            ' company the loop starts at Nº Inventário.
            If qtd > 1 Then
                grdViewInventarios.Columns.Item("Loja").GroupIndex = 0
            End If

            ' The text must match a Case string exactly, including the space before the commas.
            ' Any other Comando leaves only the reset state from above, and a "Manual" row may
            ' then restore its saved layout.
            Select Case Rowrelatorio.Item("Comando").ToString

                ' Visible order runs from Código at 0 to Observação Produto at 10. Nº Inventário,
                ' Setor do Inventário and Observação get no VisibleIndex because they are shown as
                ' group levels 1 to 3.
                Case "Inventários por número de inventário , setor de estoque e observação."
                    grdViewInventarios.Columns.Item("Nº Inventário").Visible = True
                    grdViewInventarios.Columns.Item("Código").Visible = True
                    grdViewInventarios.Columns.Item("Código").VisibleIndex = 0

                    grdViewInventarios.Columns.Item("Descrição").Visible = True
                    grdViewInventarios.Columns.Item("Descrição").VisibleIndex = 1

                    grdViewInventarios.Columns.Item("Preço Compra").Visible = True
                    grdViewInventarios.Columns.Item("Preço Compra").VisibleIndex = 2

                    grdViewInventarios.Columns.Item("Fator").Visible = True
                    grdViewInventarios.Columns.Item("Fator").VisibleIndex = 3

                    grdViewInventarios.Columns.Item("Qtd. Ant.").Visible = True
                    grdViewInventarios.Columns.Item("Qtd. Ant.").VisibleIndex = 4

                    grdViewInventarios.Columns.Item("Qtd. Inf.").Visible = True
                    grdViewInventarios.Columns.Item("Qtd. Inf.").VisibleIndex = 5

                    grdViewInventarios.Columns.Item("Unidade").Visible = True
                    grdViewInventarios.Columns.Item("Unidade").VisibleIndex = 6

                    grdViewInventarios.Columns.Item("Qtd. Dif.").Visible = True
                    grdViewInventarios.Columns.Item("Qtd. Dif.").VisibleIndex = 7

                    grdViewInventarios.Columns.Item("V. Estoque").Visible = True
                    grdViewInventarios.Columns.Item("V. Estoque").VisibleIndex = 8

                    grdViewInventarios.Columns.Item("Setor do Inventário").Visible = True

                    grdViewInventarios.Columns.Item("Data da Operação").Visible = True
                    grdViewInventarios.Columns.Item("Data da Operação").VisibleIndex = 9


                    grdViewInventarios.Columns.Item("Observação").Visible = True


                    grdViewInventarios.Columns.Item("Observação Produto").Visible = True
                    grdViewInventarios.Columns.Item("Observação Produto").VisibleIndex = 10

                    grdViewInventarios.Columns.Item("Nº Inventário").GroupIndex = 1
                    grdViewInventarios.Columns.Item("Setor do Inventário").GroupIndex = 2
                    grdViewInventarios.Columns.Item("Observação").GroupIndex = 3


                    ' Fator is kept only for the purchase unit. With "Venda" it is hidden after
                    ' receiving index 3, and the remaining visible columns close up.
                    If Unidade = "Compra" Then
                        grdViewInventarios.Columns.Item("Fator").Visible = True

                    Else
                        grdViewInventarios.Columns.Item("Fator").Visible = False

                    End If

                ' The same columns and order as the first option, except that Observação is hidden
                ' and not grouped. Grouping stops at Setor do Inventário, or at three levels when
                ' Loja is grouped too.
                Case "Inventários por número de inventário e setor de estoque."

                    grdViewInventarios.Columns.Item("Nº Inventário").Visible = True
                    grdViewInventarios.Columns.Item("Código").Visible = True
                    grdViewInventarios.Columns.Item("Código").VisibleIndex = 0

                    grdViewInventarios.Columns.Item("Descrição").Visible = True
                    grdViewInventarios.Columns.Item("Descrição").VisibleIndex = 1

                    grdViewInventarios.Columns.Item("Preço Compra").Visible = True
                    grdViewInventarios.Columns.Item("Preço Compra").VisibleIndex = 2

                    grdViewInventarios.Columns.Item("Fator").Visible = True
                    grdViewInventarios.Columns.Item("Fator").VisibleIndex = 3

                    grdViewInventarios.Columns.Item("Qtd. Ant.").Visible = True
                    grdViewInventarios.Columns.Item("Qtd. Ant.").VisibleIndex = 4

                    grdViewInventarios.Columns.Item("Qtd. Inf.").Visible = True
                    grdViewInventarios.Columns.Item("Qtd. Inf.").VisibleIndex = 5

                    grdViewInventarios.Columns.Item("Unidade").Visible = True
                    grdViewInventarios.Columns.Item("Unidade").VisibleIndex = 6

                    grdViewInventarios.Columns.Item("Qtd. Dif.").Visible = True
                    grdViewInventarios.Columns.Item("Qtd. Dif.").VisibleIndex = 7

                    grdViewInventarios.Columns.Item("V. Estoque").Visible = True
                    grdViewInventarios.Columns.Item("V. Estoque").VisibleIndex = 8

                    grdViewInventarios.Columns.Item("Setor do Inventário").Visible = True

                    grdViewInventarios.Columns.Item("Data da Operação").Visible = True
                    grdViewInventarios.Columns.Item("Data da Operação").VisibleIndex = 9

                    ' No GroupIndex needs to be reset for Observação here, because ClearGrouping
                    ' above has already removed it.
                    grdViewInventarios.Columns.Item("Observação").Visible = False


                    grdViewInventarios.Columns.Item("Observação Produto").Visible = True
                    grdViewInventarios.Columns.Item("Observação Produto").VisibleIndex = 10

                    grdViewInventarios.Columns.Item("Nº Inventário").GroupIndex = 1
                    grdViewInventarios.Columns.Item("Setor do Inventário").GroupIndex = 2


                    If Unidade = "Compra" Then
                        grdViewInventarios.Columns.Item("Fator").Visible = True

                    Else
                        grdViewInventarios.Columns.Item("Fator").Visible = False

                    End If


                ' Same column set and grouping as the first layout. Observação is shown and
                ' grouped here too.
                Case "Inventários excluídos por número de inventário , setor de estoque e observação."

                    grdViewInventarios.Columns.Item("Nº Inventário").Visible = True
                    grdViewInventarios.Columns.Item("Código").Visible = True
                    grdViewInventarios.Columns.Item("Código").VisibleIndex = 0

                    grdViewInventarios.Columns.Item("Descrição").Visible = True
                    grdViewInventarios.Columns.Item("Descrição").VisibleIndex = 1

                    grdViewInventarios.Columns.Item("Preço Compra").Visible = True
                    grdViewInventarios.Columns.Item("Preço Compra").VisibleIndex = 2

                    grdViewInventarios.Columns.Item("Fator").Visible = True
                    grdViewInventarios.Columns.Item("Fator").VisibleIndex = 3

                    grdViewInventarios.Columns.Item("Qtd. Ant.").Visible = True
                    grdViewInventarios.Columns.Item("Qtd. Ant.").VisibleIndex = 4

                    grdViewInventarios.Columns.Item("Qtd. Inf.").Visible = True
                    grdViewInventarios.Columns.Item("Qtd. Inf.").VisibleIndex = 5

                    grdViewInventarios.Columns.Item("Unidade").Visible = True
                    grdViewInventarios.Columns.Item("Unidade").VisibleIndex = 6

                    grdViewInventarios.Columns.Item("Qtd. Dif.").Visible = True
                    grdViewInventarios.Columns.Item("Qtd. Dif.").VisibleIndex = 7

                    grdViewInventarios.Columns.Item("V. Estoque").Visible = True
                    grdViewInventarios.Columns.Item("V. Estoque").VisibleIndex = 8

                    grdViewInventarios.Columns.Item("Setor do Inventário").Visible = True

                    grdViewInventarios.Columns.Item("Data da Operação").Visible = True
                    grdViewInventarios.Columns.Item("Data da Operação").VisibleIndex = 9


                    grdViewInventarios.Columns.Item("Observação").Visible = True


                    grdViewInventarios.Columns.Item("Observação Produto").Visible = True
                    grdViewInventarios.Columns.Item("Observação Produto").VisibleIndex = 10

                    grdViewInventarios.Columns.Item("Nº Inventário").GroupIndex = 1
                    grdViewInventarios.Columns.Item("Setor do Inventário").GroupIndex = 2
                    grdViewInventarios.Columns.Item("Observação").GroupIndex = 3


                    If Unidade = "Compra" Then
                        grdViewInventarios.Columns.Item("Fator").Visible = True

                    Else
                        grdViewInventarios.Columns.Item("Fator").Visible = False

                    End If
            End Select

            ' Rows with Status "Manual" are saved layouts, looked up by their Descrição and
            ' applied after the column setup above, so they override it. IdlojaCadastro was set
            ' from the company selection before the load. It is set back to Idloja here, as
            ' SalvaRelatorio and ExcluiRelatorioFavorito also do, so the lookup uses the same
            ' store key as the save.
            If Rowrelatorio.Item("Status").ToString = "Manual" Then

                utilitarios.IdlojaCadastro = Idloja

                utilitarios.FavoritoCarregaLayoutGrid(SetorRelatorioFavorito.RELATORIO_INVENTARIO, Rowrelatorio.Item("Descrição").ToString, grdViewInventarios)

            End If


            'Exibe o agrupamento
            grdViewInventarios.ExpandAllGroups()

            'Exibe o botão de agrupamento
            grdViewInventarios.OptionsView.ShowGroupPanel = True

            ' Lets long texts such as Observação Produto wrap into taller rows instead of being
            ' cut off.
            grdViewInventarios.OptionsView.RowAutoHeight = True


            ' Collapses the side navigation pane so the result grid gets the width.
            NavBarControl1.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed
            utilitarios.BarraProgressoFecha()
            ' Best fit is applied first, and Observação Produto is then forced to 150 pixels.
            ' Reversing the two lines would let best fit widen that column to its longest text.
            grdViewInventarios.BestFitColumns()

            grdViewInventarios.Columns.Item("Observação Produto").Visible = True
            grdViewInventarios.Columns.Item("Observação Produto").Width = 150

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description)

        End Try

    End Sub


    ''' <summary>
    ''' Fills the company check list. The helper is set to Nothing afterwards, so the next method
    ''' that needs it creates a new one.
    ''' </summary>
    Private Sub CarregaListaEmpresas()

        Try
            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios

            grdControlEmpresa.DataSource = utilitarios.CarregaInformacoesGrdSelecaoEmpresa(True)
            grdViewEmpresa.BestFitColumns()
            utilitarios = Nothing

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Prints through cls_relatorio_inventario rather than the grid printer. It needs rows in the
    ''' inventory grid and at least one checked company. Unit and situation are read again from the
    ''' controls at print time, not taken from the last run of GerarRelatorioInventario.
    ''' </summary>
    Private Sub Imprimir()

        Try

            ' RowCount of the view counts the rows left after any grid filter, so a filter that
            ' hides every row also stops the print.
            If grdViewInventarios.RowCount <= 0 Then
                Exit Sub
            End If

            dtpinicial.Focus()
            'verifico se a empresa foi selecionada

            If VerificaEmpresaSelecionada() <= 0 Then Exit Sub

            RelatorioInventario = New cls_relatorio_inventario

            Dim CodigoEmpresas As String
            Dim Unidade As String
            Dim Filtro As Boolean
            Dim Empresa As String

            ' The selection as a condition string, for example "( idloja='1' or idloja='3')" for
            ' companies 1 and 3.
            CodigoEmpresas = CarregaLojasListaRelatorios()
            Unidade = IIf(rdgUnidade.SelectedIndex = 0, "Compra", "Venda")

            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios


            ' True whenever the filter panel shows text, which means a grid filter is active. The
            ' report receives this flag together with the grid itself.
            Filtro = IIf(grdViewInventarios.FilterPanelText <> "", True, False)
            ' The company name for the report header is read from the checked companies in
            ' grdViewEmpresa.
            Empresa = utilitarios.ObtemNomeEmpresaRelatorio(grdViewEmpresa, True)

            RelatorioInventario.ImprimirRelatorioInventario(CodigoEmpresas, dtpinicial.Text, _
                                                            dtpfinal.Text, Unidade, _
                                                            Filtro, grdViewInventarios, Empresa, IIf(cmbSituacaoInventario.SelectedIndex = 0, True, False))
            utilitarios = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the grid as it stands through FormataImpressaoRelatorio, titled with the focused
    ''' option's description and stamped with the current date and time.
    ''' </summary>
    Private Sub ImprimirLista()
        Try
            'Limpa qualquer alteração relacionada a impressão 
            grdViewInventarios.OptionsPrint.ExpandAllGroups = False
            grdViewInventarios.OptionsPrint.UsePrintStyles = True
            grdViewInventarios.AppearancePrint.GroupFooter.BackColor = Color.White
            ' A new Font is built from the current print font with the Bold style, so the family
            ' and size are kept and only the weight changes.
            grdViewInventarios.AppearancePrint.GroupFooter.Font = New Font(grdViewInventarios.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
            grdViewInventarios.AppearancePrint.FooterPanel.Font = New Font(grdViewInventarios.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
            grdViewInventarios.AppearancePrint.FooterPanel.BackColor = Color.White
            Dim Rowrelatorio As DataRow
            Dim TituloRelatorio As String

            ' If the option list is empty or has no focused row, TituloRelatorio is never assigned
            ' and is passed on as Nothing.
            If grdViewParametroOpcao.RowCount > 0 Then

                Rowrelatorio = grdViewParametroOpcao.GetFocusedDataRow

                If IsNothing(Rowrelatorio) = False Then

                    TituloRelatorio = Rowrelatorio.Item("Descrição").ToString

                End If

            End If

            FormataImpressaoRelatorio(grdControlInventarios, _
                                      TituloRelatorio, _
                                      "Data Impressão:" & DateTime.Now, _
                                      True, _
                                      "", _
                                      grdViewEmpresa, _
                                      Nothing, Nothing, _
                                      False, 100, 40, 0, 0)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Also reached through the Escape key in the form's KeyDown handler.
    ''' </summary>
    Private Sub Voltar()
        Try
            Me.Close()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub Expandir()
        Try
            grdViewInventarios.ExpandAllGroups()
        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub Contrair()
        Try
            grdViewInventarios.CollapseAllGroups()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the grid's column chooser, where the user can bring back columns that
    ''' GerarRelatorioInventario hid.
    ''' </summary>
    Private Sub Campos()

        Try
            grdViewInventarios.ColumnsCustomization()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates, by name, the columns of the company, option and inventory grids. Every
    ''' Columns.Item("...") elsewhere depends on these exact names. Load calls this before any
    ''' DataSource is bound.
    ''' </summary>
    Sub CriaEstruturaGrid()
        Try

            'Cria a Estrutura do Grid de Empresas
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0,
                                False, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Nome Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The Check column holds the strings "1" and "0". VerificaEmpresaSelecionada and
            ' CarregaLojasListaRelatorios compare cell values against "1".
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Check", DevExpress.Utils.FormatType.Numeric, True, True, "", False, True, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Maps the checkbox states to those strings, so ticking a company stores "1" and
            ' clearing it stores "0".
            Dim RepositoryItemCheckEdit1 As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            RepositoryItemCheckEdit1.ValueChecked = "1"
            RepositoryItemCheckEdit1.ValueUnchecked = "0"
            RepositoryItemCheckEdit1.ValueGrayed = ""

            grdViewEmpresa.Columns.Item("Check").ColumnEdit = RepositoryItemCheckEdit1
            ' Puts the checkbox first, ahead of Código and Nome Fantasia.
            grdViewEmpresa.Columns.Item("Check").VisibleIndex = 0

            grdViewEmpresa.OptionsView.ColumnAutoWidth = False
            grdViewEmpresa.OptionsView.RowAutoHeight = True

            grdViewEmpresa.BestFitColumns()

            ' One bold 8-point font, taken from the row font's family, is reused for the header,
            ' rows and footers of the option grid.
            Dim Fonte As Font = New Font(grdViewParametroOpcao.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            CriaColunaGridGeral(grdViewParametroOpcao, grdControlParametroOpcao, True, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", False, 0,
                                False, False, False, True, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Status and Comando are read by RowCellStyle, GerarRelatorioInventario and the
            ' favourite routines, so these two columns must exist even though the user picks by
            ' Descrição.
            CriaColunaGridGeral(grdViewParametroOpcao, grdControlParametroOpcao, False, "Status", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, True, "", False, 0,
                                False, False, False, True, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewParametroOpcao, grdControlParametroOpcao, False, "Comando", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, True, "", False, 0,
                                False, False, False, True, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewParametroOpcao.Appearance.HeaderPanel.Font = Fonte
            grdViewParametroOpcao.Appearance.Row.Font = Fonte
            grdViewParametroOpcao.Appearance.FooterPanel.Font = Fonte
            grdViewParametroOpcao.Appearance.GroupFooter.Font = Fonte
            grdViewParametroOpcao.BestFitColumns()
            grdViewParametroOpcao.BestFitColumns()

            ' The inventory columns must carry the same names as the ones used in the Select of
            ' GerarRelatorioInventario and as the columns returned by
            ' CarregaListaRelatorioInventario.
            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, True, "Nº Inventário", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0,
                                False, True, False, True, True, False, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' "{0:c2}" formats the value as currency with two decimals under the current culture.
            ' The other monetary columns use the same pattern.
            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Preço Compra", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Fator", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Qtd. Ant.", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Und. Qtd. Ant.", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "V. Qtd. Ant.", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, False, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Qtd. Inf.", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Unidade", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "V. Qtd. Inf.", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, False, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Qtd. Dif.", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Und. Qtd. Dif.", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "V. Dif.", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, False, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "V. Estoque", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Nome Operador da Contagem", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, True, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Setor do Inventário", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Data do Inventário", DevExpress.Utils.FormatType.DateTime, False, True, "", False, False, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Data da Operação", CType(-1, DevExpress.Utils.FormatType), False, True, "", False, True, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "idLoja", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código Loja", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Loja", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, True, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Observação", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Observação Produto", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, True, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewInventarios, grdControlInventarios, False, "SubGrupo", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, True, "", True, 0,
                                True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewInventarios.BestFitColumns()

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds a table of two unit rows to the option grid. CarregaRelatorios runs later in Load and
    ''' replaces this DataSource with the available reports.
    ''' </summary>
    Sub CarregaListaParametroOpcao()
        Try

            Dim dt As New DataTable

            dt.Columns.Add("Unidade")


            dt.Rows.Add("Unidade de Compra")
            dt.Rows.Add("Unidade de Venda")
            grdControlParametroOpcao.DataSource = dt

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)


        End Try


    End Sub

    ''' <summary>
    ''' Returns the Descrição of the focused option, or "" when no row is focused. If an exception
    ''' is raised, no Return runs and the function yields its default, Nothing.
    ''' </summary>
    Function CarregaParametroOpcao() As String
        Try

            Dim RowParametro As DataRow

            RowParametro = grdViewParametroOpcao.GetFocusedDataRow

            If IsNothing(RowParametro) = False Then

                Return RowParametro.Item("Descrição").ToString

            Else

                Return ""
            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)


        End Try
    End Function

    ''' <summary>
    ''' Joins the checked companies into one condition. For example, codes 1 and 3 give "(
    ''' idloja='1' or idloja='3')". Single quotes inside a code are doubled. If nothing is checked
    ''' the result is "()", which is why Imprimir checks the selection first.
    ''' </summary>
    Function CarregaLojasListaRelatorios() As String
        Try
            Dim Lojas As String = ""

            For i = 0 To grdViewEmpresa.DataRowCount - 1

                ' SelectRow moves the grid's selection to each row it visits, so the user's
                ' selection is changed as a side effect.
                grdViewEmpresa.SelectRow(i)


                If grdViewEmpresa.GetRowCellValue(i, "Check") = "1" Then
                    If Lojas = "" Then
                        Lojas = " idloja='" & Convert.ToString(grdViewEmpresa.GetRowCellValue(i, "Código")).Replace("'", "''") & "'"
                    Else : Lojas = Lojas & " or idloja='" & Convert.ToString(grdViewEmpresa.GetRowCellValue(i, "Código")).Replace("'", "''") & "'"
                    End If
                End If

            Next

            Return "(" & Lojas & ")"


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' Loads the available reports for Idloja into the option grid and sorts them by Status in
    ''' descending text order. Inventario is set to Nothing afterwards, so GerarRelatorioInventario
    ''' creates its own instance.
    ''' </summary>
    Sub CarregaRelatorios()
        Try
            If IsNothing(Inventario) Then Inventario = New cls_inventario
            Inventario.DadosOperacional.idlojaCadastro = Idloja

            grdControlParametroOpcao.DataSource = Inventario.RelatoriosDisponiveis()
            grdViewParametroOpcao.Columns.Item("Status").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            grdViewParametroOpcao.BestFitColumns()
            Inventario = Nothing



        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current inventory grid layout as a "Manual" favourite under the typed title. It
    ''' then reloads the option list so the new entry appears, and clears the title box.
    ''' </summary>
    Sub SalvaRelatorio()
        Try

            ' Trim makes a title of spaces count as empty. The untrimmed text is still what gets
            ' saved.
            If Trim(txtTitulo.Text) = "" Then
                MsgBox("Necessário informar o título do relatório,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' An option must be focused before saving, although only the title and the grid are
            ' passed to the save.
            If grdViewParametroOpcao.RowCount <= 0 Then Exit Sub


            Dim Rowrelatorio As DataRow
            Rowrelatorio = grdViewParametroOpcao.GetFocusedDataRow

            If IsNothing(Rowrelatorio) Then
                MsgBox("Relatório não foi selecionado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios

            utilitarios.IdlojaCadastro = Idloja

            ' A failed save shows the error and exits before the list is reloaded, so the title
            ' text stays in place for another try.
            Try
                utilitarios.FavoritoSalvaRelatorio(SetorRelatorioFavorito.RELATORIO_INVENTARIO, txtTitulo.Text, grdViewInventarios, "")
            Catch ex As Exception
                utilitarios = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try


            utilitarios = Nothing



            CarregaRelatorios()
            txtTitulo.Text = ""

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the name of a focused "Manual" row into the title box. Any other row clears the box.
    ''' </summary>
    Public Sub CarregaRelatorioSelecionado()

        Try


            If grdViewParametroOpcao.RowCount > 0 Then

                Dim Rowsetor As DataRow
                Rowsetor = grdViewParametroOpcao.GetFocusedDataRow

                If IsNothing(Rowsetor) = False Then

                    If Rowsetor.Item("Status").ToString = "Manual" Then

                        txtTitulo.Text = Rowsetor.Item("Descrição").ToString

                    Else : txtTitulo.Text = ""
                    End If

                End If

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Deletes only "Manual" rows, after a confirmation whose default button is No. Non-manual rows
    ''' are ignored without a message.
    ''' </summary>
    Public Sub ExcluiRelatorioFavorito()
        Try

            If grdViewParametroOpcao.RowCount > 0 Then

                Dim Rowsetor As DataRow
                Rowsetor = grdViewParametroOpcao.GetFocusedDataRow

                If IsNothing(Rowsetor) = False Then

                    If Rowsetor.Item("Status").ToString = "Manual" Then

                        If MsgBox("Você confirma a exclusão deste relatório?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then

                            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios

                            utilitarios.IdlojaCadastro = Idloja

                            Try
                                ' The favourite is identified by its Descrição. The list is
                                ' reloaded only after a successful delete.
                                utilitarios.FavoritoExcluiRelatorio(SetorRelatorioFavorito.RELATORIO_INVENTARIO, Rowsetor.Item("Descrição").ToString)
                                CarregaRelatorios()
                                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                                utilitarios = Nothing
                            Catch ex As Exception
                                utilitarios = Nothing
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                                Exit Sub
                            End Try

                        End If

                    End If

                End If

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Unbinds the option list. Any error here is ignored.
    ''' </summary>
    Public Sub ZeraRelatorio()

        Try

            grdControlParametroOpcao.DataSource = Nothing

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The order of the items matters: index 0, "ATIVO", is what GerarRelatorioInventario and
    ''' Imprimir turn into True.
    ''' </summary>
    Public Sub CarregaCombo()

        Try

            cmbSituacaoInventario.Properties.Items.Clear()


            cmbSituacaoInventario.Properties.Items.Add("ATIVO")
            cmbSituacaoInventario.Properties.Items.Add("EXCLUIDO")

            cmbSituacaoInventario.SelectedIndex = 0
        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Counts the rows whose Check is "1". For example, three ticked companies return 3. The
    ''' function has no declared type, so the count comes back as Object. Zero shows the message and
    ''' returns 0, and callers exit on any value of 0 or less.
    ''' </summary>
    Public Function VerificaEmpresaSelecionada()
        Try
            Dim v As Integer, Qtd As Double
            For v = 0 To grdViewEmpresa.DataRowCount - 1
                grdViewEmpresa.SelectRow(v)

                If grdViewEmpresa.GetRowCellValue(v, "Check") = "1" Then
                    Qtd = Qtd + 1
                End If


            Next
            If Qtd <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Return 0
            Else : Return Qtd
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Function
    ''' <summary>
    ''' The grid structure is built before binding. The option list, companies, saved reports and
    ''' situation combo are loaded in that order, with the dates set to today and the purchase unit
    ''' selected.
    ''' </summary>
    Private Sub frm_relatorio_estoque_inventario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtpinicial.DateTime = Date.Now
            dtpfinal.DateTime = Date.Now
            rdgUnidade.SelectedIndex = 0
            CriaEstruturaGrid()
            CarregaListaParametroOpcao()
            CarregaListaEmpresas()
            CarregaRelatorios()
            CarregaCombo()
        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Generation can also be started with F5 on the form, with Enter on the option grid, or by
    ''' double-clicking the option grid.
    ''' </summary>
    Private Sub Gerar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        GerarRelatorioInventario()
    End Sub

    Private Sub Imprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub Expandir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        Expandir()
    End Sub

    Private Sub Contrair_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        Contrair()
    End Sub

    Private Sub Campos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCampos.ItemClick
        Campos()
    End Sub

    Private Sub Voltar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    ''' <summary>
    ''' Escape closes the form and F5 runs the report. Both keys are checked separately.
    ''' </summary>
    Private Sub frm_relatorio_estoque_inventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Voltar()
            End If
            If e.KeyCode = Keys.F5 Then
                GerarRelatorioInventario()
            End If
        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub grdControlParametroOpcao_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdControlParametroOpcao.DoubleClick
        GerarRelatorioInventario()
    End Sub

    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        SalvaRelatorio()
    End Sub

    ''' <summary>
    ''' Enter runs the focused option. Delete removes it, but only when it is a "Manual" saved
    ''' layout and the user confirms.
    ''' </summary>
    Private Sub grdControlParametroOpcao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlParametroOpcao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                'ABRE O INVENTARIO
                GerarRelatorioInventario()
            End If

            If e.KeyCode = Keys.Delete Then

                ExcluiRelatorioFavorito()

            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Draws saved "Manual" entries in white on dark green. Negative row handles, such as group
    ''' rows, are skipped. Errors are swallowed so that a failed lookup does not interrupt drawing.
    ''' </summary>
    Private Sub grdViewParametroOpcao_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewParametroOpcao.RowCellStyle
        Try
            If grdViewParametroOpcao.RowCount <= 0 Then
                Exit Sub
            End If
            If e.RowHandle < 0 Then Exit Sub
            If grdViewParametroOpcao.GetRowCellValue(e.RowHandle, "Status").ToString = "Manual" Then
                e.Appearance.BackColor = Color.DarkGreen
                e.Appearance.ForeColor = Color.White
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Pressing Enter in the title box saves the layout, the same as btnGravar.
    ''' </summary>
    Private Sub txtTitulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTitulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            SalvaRelatorio()
        End If
    End Sub

    ''' <summary>
    ''' Prints the grid contents directly, unlike btnImprimir, which builds the report through
    ''' cls_relatorio_inventario.
    ''' </summary>
    Private Sub btnImprimirLista_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirLista.ItemClick
        ImprimirLista()
    End Sub
End Class
