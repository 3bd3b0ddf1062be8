' Builds and shows the accounts report on this form, and manages saved report layouts.
' GeraRelatorio checks the two dates and the chosen report, copies the filter controls into the
' report object's Filtro, binds the report result to grdViewContas, and then applies grouping, the
' chart and any saved layout. MontaGrafico runs only after the grid has been filled, because it
' totals the grid's visible rows by one key column. SalvaRelatorio and ExcluiRelatorioFavorito
' store or remove the current grid layout through a cls_utilitarios instance and then reload the
' report list. The relatorio and utilitarios fields are created on demand and set back to Nothing
' once each operation ends.
Imports DevExpress.XtraGrid.Selection
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraCharts
Partial Public Class frm_relatorio_contas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Both dates are checked before any work starts, and each failure shows a message and stops.
    ''' After a successful run, relatorio and utilitarios are set to Nothing, so the next call
    ''' builds a fresh report object.
    ''' </summary>
    Public Sub GeraRelatorio()
        Try

            'Valida Inicial
            If IsDate(dtpinicial.EditValue) = False Then
                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            'Valida Final
            If IsDate(dtpfinal.EditValue) = False Then
                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            'Cria a estrutura do relatório
            If IsNothing(relatorio) = True Then
                relatorio = New cls_rpt_financeiro_contas
            End If

            'Salva o campo do Título
            'de Favoritos para evitar do objeto nulo
            txtTituloFavorito.Focus()

            ' Nothing compared with an Integer counts as 0, so this stops when LinkCount is zero
            ' or negative.
            If grdViewRelatorios.LinkCount <= Nothing Then
                MsgBox("Necessário selecionar o relatório,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' The focused row of the report list decides everything below: its "Descrição" picks
            ' grouping and chart, and its "Status" decides whether a saved layout is loaded.
            Dim drwRelatorio As DataRow = grdViewRelatorios.GetFocusedDataRow

            If IsNothing(drwRelatorio) = True Then
                MsgBox("Não foi poissível selecionar o relatório,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            CriaEstruturaRelatorio(False)

            Try

                ' The form is disabled while the report runs and is enabled again on both the
                ' success path and the error path.
                Me.Enabled = False

                'Cria a barra de progresso
                If IsNothing(utilitarios) = True Then
                    utilitarios = New cls_utilitarios
                End If

                utilitarios.BarraProgressoInicializa(Me)

                ' The report filter gets the same utilities instance that holds the progress bar
                ' just opened.
                relatorio.Filtro.Utilitarios = utilitarios


                relatorio.Filtro.DataInicial = dtpinicial.EditValue
                relatorio.Filtro.DataFinal = dtpfinal.EditValue
                relatorio.Filtro.ExibirExcluidos = chkExibirContaExcluida.Checked


                ' The option index maps in order to due, issue, clearing and entry date. An index
                ' outside 0 to 3 leaves DataBaseConta at whatever value Filtro already had.
                Select Case optDataBase.SelectedIndex
                    Case 0
                        relatorio.Filtro.DataBaseConta = DataBaseConta.VENCIMENTO
                    Case 1
                        relatorio.Filtro.DataBaseConta = DataBaseConta.EMISSAO
                    Case 2
                        relatorio.Filtro.DataBaseConta = DataBaseConta.COMPENSACAO
                    Case 3
                        relatorio.Filtro.DataBaseConta = DataBaseConta.LANCAMENTO
                End Select

                If optSetorFinanceiro.SelectedIndex = 0 Then
                    relatorio.Filtro.SetorFinanceiro = SetorFinanceiro.CREDITO
                Else
                    relatorio.Filtro.SetorFinanceiro = SetorFinanceiro.DEBITO
                End If

                ' Indexes 3 and 4 both map to TODAS, so both options give the same situation
                ' filter.
                Select Case optSituacaoConta.SelectedIndex
                    Case 0
                        relatorio.Filtro.SituacaoConta = SituacaoConta.PENDENTE
                    Case 1
                        relatorio.Filtro.SituacaoConta = SituacaoConta.COMPENSADA
                    Case 2
                        relatorio.Filtro.SituacaoConta = SituacaoConta.VENCIDAS
                    Case 3
                        relatorio.Filtro.SituacaoConta = SituacaoConta.TODAS
                    Case 4
                        relatorio.Filtro.SituacaoConta = SituacaoConta.TODAS
                End Select

                ' The company grid view itself is passed, not a list of values, so the report
                ' reads the selection from the view.
                relatorio.Filtro.EmpresasSelecionadas = grdViewEmpresas

                relatorio.Filtro.RelatorioSelecionado = drwRelatorio.Item("Descrição").ToString

                relatorio.Filtro.IncluirContasForaResultado = chkincluirresultado.Checked


                ' The grid is bound before the chart and grouping steps, because MontaGrafico
                ' reads its rows from grdViewContas.
                grdControlContas.DataSource = relatorio.GeraRelatorio

                If drwRelatorio.Item("Descrição").ToString = "Listagem Agrupado por Centro de Custo" Or
                   drwRelatorio.Item("Descrição").ToString = "Listagem Agrupado por Credor/Devedor" Then

                    MontaGrafico()
                Else
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                End If


                If drwRelatorio.Item("Descrição").ToString = "Listagem Agrupado por Credor/Devedor" Then
                    ' Grouping uses the column at position 1 of the view, not a column name, so
                    ' reordering the view's columns changes what is grouped.
                    grdViewContas.Columns.Item(1).GroupIndex = 0
                    grdViewContas.ExpandAllGroups()
                    grdViewContas.OptionsView.ShowGroupPanel = True
                End If

                If drwRelatorio.Item("Descrição").ToString = "Listagem Agrupado por Centro de Custo" Then

                    ' The four plan levels nest in order: Plano1 is the outer group and Plano4 the
                    ' innermost.
                    grdViewContas.Columns("Plano1").GroupIndex = 0
                    grdViewContas.Columns("Plano2").GroupIndex = 1
                    grdViewContas.Columns("Plano3").GroupIndex = 2
                    grdViewContas.Columns("Plano4").GroupIndex = 3

                    grdViewContas.ExpandAllGroups()
                    grdViewContas.OptionsView.ShowGroupPanel = True
                End If


                If chkExibirContaExcluida.Checked = False Then
                    grdViewContas.Columns.Item("Excluído").Visible = False
                Else
                    grdViewContas.Columns.Item("Excluído").Visible = True
                End If

                ' Only reports with Status "Manual" have a stored layout. Loading it comes after
                ' the built-in grouping, so the saved layout has the last word and its groups are
                ' expanded again.
                If drwRelatorio.Item("Status").ToString = "Manual" Then

                    utilitarios.IdlojaCadastro = idloja

                    utilitarios.FavoritoCarregaLayoutGrid(SetorRelatorioFavorito.FINANCEIRO_RELATORIO_CONTAS,
                                                          drwRelatorio.Item("Descrição").ToString,
                                                          grdViewContas)
                    grdViewContas.ExpandAllGroups()

                End If

                ' The filter pane is collapsed and the columns are fitted only after a successful
                ' run, to give the result grid room.
                nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed
                grdViewContas.BestFitColumns()

                Me.Enabled = True

            Catch ex As Exception
                Me.Enabled = True
                utilitarios.BarraProgressoFecha()
                utilitarios = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            Me.Enabled = True
            utilitarios.BarraProgressoFecha()

            utilitarios = Nothing
            relatorio = Nothing

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Totals "Líquido" per key from the grid's data rows and draws one bar per key, sorted from
    ''' lowest to highest. The key is "Plano2" for the cost-centre report. For the creditor/debtor
    ''' report it is "Devedor" when optSetorFinanceiro index is 0 and "Credor" otherwise. Any
    ''' exception hides the chart area.
    ''' </summary>
    Public Sub MontaGrafico()
        Try

            Dim tabela As DataTable = New DataTable
            Dim tabeladados As DataTable = New DataTable

            Dim soma As Boolean = False
            Dim drwRelatorio As DataRow = grdViewRelatorios.GetFocusedDataRow

            If IsNothing(drwRelatorio) = True Then
                Exit Sub
            End If

            ' The summary table has only two columns, the key and "Líquido" as Double. For any
            ' other report only "Líquido" is added, and the row loop does nothing.
            If drwRelatorio.Item("Descrição").ToString = "Listagem Agrupado por Centro de Custo" Then
                tabela.Columns.Add("Plano2", GetType(String))
            ElseIf drwRelatorio.Item("Descrição").ToString = "Listagem Agrupado por Credor/Devedor" Then
                tabela.Columns.Add(IIf(optSetorFinanceiro.SelectedIndex = 0, "Devedor", "Credor"), GetType(String))
            End If

            tabela.Columns.Add("Líquido", GetType(Double))

            tabeladados = grdControlContas.DataSource

            ' Group rows are skipped, so only data rows add to the totals.
            For ii As Integer = 0 To grdViewContas.DataRowCount - 1


                If drwRelatorio.Item("Descrição").ToString = "Listagem Agrupado por Centro de Custo" Then

                    If grdViewContas.IsGroupRow(ii) = False Then
                        soma = False

                        ' Linear search for an existing key. Example: rows "A" 10, "B" 5, "A" 3
                        ' give "A" 13 and "B" 5.
                        For jj As Integer = 0 To tabela.Rows.Count - 1
                            ' An exception while comparing or converting is swallowed, and the
                            ' search moves on to the next table row.
                            Try

                                If tabela.Rows(jj).Item("Plano2").ToString = grdViewContas.GetRowCellValue(ii, "Plano2").ToString Then
                                    tabela.Rows(jj).Item("Líquido") = CDbl(tabela.Rows(jj).Item("Líquido")) + CDbl(grdViewContas.GetRowCellValue(ii, "Líquido").ToString)

                                    soma = True
                                    Exit For
                                End If

                            Catch ex As Exception
                            End Try
                        Next

                        ' A key not found starts a new row. The string value is converted into the
                        ' Double column when the row is added.
                        If soma = False Then
                            tabela.Rows.Add(grdViewContas.GetRowCellValue(ii, "Plano2").ToString,
                                            grdViewContas.GetRowCellValue(ii, "Líquido").ToString)
                        End If


                    End If

                ElseIf drwRelatorio.Item("Descrição").ToString = "Listagem Agrupado por Credor/Devedor" Then

                    If grdViewContas.IsGroupRow(ii) = False Then
                        soma = False

                        For jj As Integer = 0 To tabela.Rows.Count - 1
                            Try

                                If tabela.Rows(jj).Item(IIf(optSetorFinanceiro.SelectedIndex = 0, "Devedor", "Credor")).ToString = grdViewContas.GetRowCellValue(ii, IIf(optSetorFinanceiro.SelectedIndex = 0, "Devedor", "Credor")).ToString Then

                                    tabela.Rows(jj).Item("Líquido") = CDbl(tabela.Rows(jj).Item("Líquido")) + CDbl(grdViewContas.GetRowCellValue(ii, "Líquido").ToString)
                                    soma = True
                                    Exit For

                                End If

                            Catch ex As Exception
                            End Try
                        Next

                        If soma = False Then
                            ' In this branch a new key is added only when its "Líquido" cell is
                            ' not blank. The cost-centre branch adds the row without this check.
                            If Trim(Convert.ToString(grdViewContas.GetRowCellValue(ii, "Líquido"))) <> "" Then
                                tabela.Rows.Add(grdViewContas.GetRowCellValue(ii, IIf(optSetorFinanceiro.SelectedIndex = 0, "Devedor", "Credor")).ToString,
                                            grdViewContas.GetRowCellValue(ii, "Líquido").ToString)

                            End If


                        End If


                    End If
                End If
            Next


            'Ordena a tabela pelo campo 'Líquido' Asc
            Dim DV As DataView = New DataView(tabela)
            DV.Sort = " Líquido ASC"
            Dim tabelaOrdenada As DataTable = DV.ToTable


            Dim Series As Series

            Series = New Series(IIf(optSetorFinanceiro.SelectedIndex = 0, "Devedor", "Credor").ToString, ViewType.Bar)
            Series.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True

            ' Earlier series are cleared, so each run replaces the chart instead of adding to it.
            chcGrafico.Series.Clear()


            ' Each key gets its own single-point series, so every bar is a separate series. With
            ' the legend hidden at the end, each bar is identified only by its argument and label.
            ' The series created before the loop is replaced on every pass and is never added.
            For ii As Integer = 0 To tabelaOrdenada.Rows.Count - 1

                If drwRelatorio.Item("Descrição").ToString = "Listagem Agrupado por Centro de Custo" Then
                    Series = New Series("Plano2", ViewType.Bar)
                    Series.Points.Add(New SeriesPoint(tabelaOrdenada.Rows(ii).Item("Plano2").ToString, tabelaOrdenada.Rows(ii).Item("Líquido").ToString))
                ElseIf drwRelatorio.Item("Descrição").ToString = "Listagem Agrupado por Credor/Devedor" Then
                    Series = New Series(IIf(optSetorFinanceiro.SelectedIndex = 0, "Devedor", "Credor").ToString, ViewType.Bar)
                    Series.Points.Add(New SeriesPoint(tabelaOrdenada.Rows(ii).Item(IIf(optSetorFinanceiro.SelectedIndex = 0, "Devedor", "Credor")).ToString, tabelaOrdenada.Rows(ii).Item("Líquido").ToString))

                End If

                Series.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                chcGrafico.Series.Add(Series)

                Series = Nothing

            Next



            chcGrafico.Legend.Visible = False
            ' The chart area is made visible only when the whole build finishes without an
            ' exception.
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            tabela = Nothing

        Catch ex As Exception
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group in the result grid, such as those set by GeraRelatorio or a saved
    ''' layout.
    ''' </summary>
    Public Sub ExpandirGrid()
        Try
            grdViewContas.ExpandAllGroups()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Collapses every group in the result grid, leaving only the group rows visible.
    ''' </summary>
    Public Sub ContrairGrid()
        Try
            grdViewContas.CollapseAllGroups()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the column customization window and shows the group panel, so the user can add, hide
    ''' or group columns before saving a layout.
    ''' </summary>
    Public Sub VisualizarCampos()
        Try
            grdViewContas.ColumnsCustomization()

            grdViewContas.OptionsView.ShowGroupPanel = True
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A blank or whitespace-only title stops the save. Otherwise the current grdViewContas layout
    ''' is stored as a favorite under the typed title.
    ''' </summary>
    Public Sub SalvaRelatorio()
        Try

            If Trim(txtTituloFavorito.Text) = "" Then
                MsgBox("Necessário informar o título do relatório,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If IsNothing(utilitarios) = True Then
                utilitarios = New cls_utilitarios
            End If

            utilitarios.IdlojaCadastro = idloja
            ' A save failure shows the error and returns, leaving the title text in place so the
            ' user can try again.
            Try
                utilitarios.FavoritoSalvaRelatorio(SetorRelatorioFavorito.FINANCEIRO_RELATORIO_CONTAS,
                                                   txtTituloFavorito.Text,
                                                   grdViewContas, "")
            Catch ex As Exception
                utilitarios = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            utilitarios = Nothing
            ' The report list is reloaded so the new favorite appears. The title box is cleared
            ' only after a successful save.
            CarregaRelatorios()
            txtTituloFavorito.Text = ""
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused favorite, matched by its "Descrição". An empty list, no focused row or a
    ''' Status other than "Manual" makes the call do nothing without a message.
    ''' </summary>
    Public Sub ExcluiRelatorioFavorito()
        Try

            If grdViewRelatorios.RowCount > 0 Then

                Dim drwRelatorio As DataRow = grdViewRelatorios.GetFocusedDataRow

                If IsNothing(drwRelatorio) = False Then
                    If drwRelatorio.Item("Status").ToString = "Manual" Then
                        ' DefaultButton2 makes "No" the default answer, so pressing Enter does not
                        ' delete.
                        If MsgBox("Você confirma a exclusão deste relatório?", MsgBoxStyle.DefaultButton2 +
                                                            MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then

                            If IsNothing(utilitarios) = True Then
                                utilitarios = New cls_utilitarios
                            End If

                            utilitarios.IdlojaCadastro = idloja

                            Try
                                utilitarios.FavoritoExcluiRelatorio(SetorRelatorioFavorito.FINANCEIRO_RELATORIO_CONTAS,
                                                                   drwRelatorio.Item("Descrição").ToString)

                                ' The list is reloaded only after the delete call returns. On
                                ' failure the list stays as it was and the error is shown.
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
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub


End Class
