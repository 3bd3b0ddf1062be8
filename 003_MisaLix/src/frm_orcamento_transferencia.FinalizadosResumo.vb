' Drives the transfer screens of a budget: it lists finalized budgets, drills from a focused
' budget to its grouped finalized launches and then to their products, builds a grouped summary
' for printing, cancels a finalized launch back to pending, and reopens a pending launch into the
' entry fields. Each grid is filled from the focused row of the grid before it, so the load order
' is budgets, then launches, then details. Every operation builds a fresh cls_orcamento in the
' shared form field orcamento, stamps it with idloja, and sets it back to Nothing on both the
' success and error paths. The ribbon groups shown follow the selected tab through
' MovimentacaoTab.
Imports MisaLix.cls_orcamento
Imports Newtonsoft.Json
Imports MisaLix.FrmGeralProdutos
Imports NReco.PdfGenerator
Imports iTextSharp.tool.xml
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraGrid.Columns

Partial Public Class frm_orcamento_transferencia
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Removes the focused product from the launch open in the entry fields, after the user
    ''' confirms, and then reloads that launch's product grid.
    ''' </summary>
    Sub ExcluiProdutoLancamento()
        Try
            ' The guard requires a loaded launch: both numbers must be numeric and the client name
            ' filled, which is the state CarregaFormOrcamentoPendente leaves behind. And is not
            ' short-circuiting, so all four tests run every time.
            If grdViewProdutoLancamento.RowCount > 0 And IsNumeric(lblNumeroLancamento.Text) And IsNumeric(txtNumeroOrcamento.Text) And lblFantasia.Text <> "" Then
                Dim dr As DataRow = grdViewProdutoLancamento.GetDataRow(grdViewProdutoLancamento.FocusedRowHandle)
                If Not IsNothing(dr) Then
                    ' DefaultButton2 makes "No" the default, so pressing Enter does not delete.
                    ' Reading descricao_produto here sits outside the inner Try, so a failure at
                    ' this point is logged by GravaErroGeral instead of being shown.
                    If MsgBox("Você confirma a exclusão deste item?" + ControlChars.CrLf + dr("descricao_produto").ToString(), MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                        Try
                            orcamento = New cls_orcamento()
                            orcamento.IdLojaCadastro = idloja
                            orcamento.Transferencia.NumeroLancamento = lblNumeroLancamento.Text
                            orcamento.Transferencia.NumeroOrcamento = txtNumeroOrcamento.Text
                            ' The product row supplies the product code and the side of the
                            ' operation. The launch and budget numbers come from the entry fields,
                            ' not from the row.
                            orcamento.Transferencia.codigoProduto = dr("codigo_produto").ToString()
                            ' The comparison is exact and case-sensitive. Any value other than
                            ' "ENTRADA", including an empty one, is treated as SAIDA.
                            If dr("operacao").ToString() = "ENTRADA" Then
                                orcamento.Transferencia.SetorOperacao = OpcaoOrcamentoTransferencia.ENTRADA
                            Else
                                orcamento.Transferencia.SetorOperacao = OpcaoOrcamentoTransferencia.SAIDA
                            End If
                            orcamento.ExcluiProdutoTransferenciaOrcamento()
                            orcamento = Nothing
                            ' The grid is reloaded from the database instead of removing the row
                            ' locally, so it shows whatever the delete actually left.
                            Me.CarregaProdutosLancamento()
                        Catch ex As Exception
                            orcamento = Nothing
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        End Try
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub DesabilitaCampoOpcaoOrcamento()
        Try
            If optEstoque.SelectedIndex = 0 Then
                cmbSubEstoque.Enabled = True
            Else
                cmbSubEstoque.Enabled = True
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the detail grid with the products of the focused finalized launch, keyed by that row's
    ''' budget number and launch number.
    ''' </summary>
    Sub CarregaLancamentoFinalizadosDetalheProduto()
        Try
            If grdViewFinalizados.RowCount > 0 Then
                Dim dr As DataRow = grdViewFinalizados.GetDataRow(grdViewFinalizados.FocusedRowHandle)
                If Not IsNothing(dr) Then
                    Try
                        orcamento = New cls_orcamento()
                        orcamento.IdLojaCadastro = idloja
                        orcamento.Transferencia.NumeroOrcamento = dr("numero_orcamento").ToString()
                        orcamento.Transferencia.NumeroLancamento = dr("numero_lancamento").ToString()
                        grdControlDetalhes.DataSource = orcamento.CarregaTransferenciaFinalizadoDetalheProduto()
                        ' Column widths are refitted after each rebind because the data changes
                        ' with every focused launch.
                        grdViewDetalhes.BestFitColumns()
                        orcamento = Nothing
                    Catch ex As Exception
                        orcamento = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    End Try
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the finalized launches of the focused budget, grouped, into grdControlFinalizados.
    ''' Only the budget number is set, so every launch of that budget is returned.
    ''' </summary>
    Sub CarregaLancamentoFinalizados()
        Try
            If grdViewOrcamentos.RowCount > 0 Then
                Dim dr As DataRow = grdViewOrcamentos.GetDataRow(grdViewOrcamentos.FocusedRowHandle)
                If Not IsNothing(dr) Then
                    Try
                        orcamento = New cls_orcamento()
                        orcamento.IdLojaCadastro = idloja
                        orcamento.Transferencia.NumeroOrcamento = dr("numero_orcamento").ToString()
                        ' CarregaLancamentoFinalizadosDetalheProduto and CancelamentoLancamento
                        ' both read the focused row of this grid, so they depend on this load
                        ' running first.
                        grdControlFinalizados.DataSource = orcamento.CarregaTransferenciaFinalizadosAgrupados()
                        grdViewFinalizados.BestFitColumns()
                        orcamento = Nothing
                    Catch ex As Exception
                        orcamento = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    End Try
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Fills both the budget list and the summary budget list with finalized budgets for the
    ''' current store.
    ''' </summary>
    Sub CarregaOrcamentosFinalizados()
        Try
            Try
                orcamento = New cls_orcamento()
                orcamento.IdLojaCadastro = idloja
                ' The query runs once per grid instead of sharing one result, so each grid gets
                ' the object returned by its own call.
                grdControlOrcamentos.DataSource = orcamento.CarregaOrcamentosFinalizadosTransferencia()
                grdControlOrcamentoResumo.DataSource = orcamento.CarregaOrcamentosFinalizadosTransferencia()
                grdViewOrcamentos.BestFitColumns()
                grdViewOrcamentoResumo.BestFitColumns()
                orcamento = Nothing
            Catch ex As Exception
                orcamento = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the summary of the budget focused in grdViewOrcamentoResumo. optOpcaoVisualizacao
    ''' chooses both an extra select fragment and the grid grouping.
    ''' </summary>
    Sub CarregaResumoOrcamento()

        Try
            If grdViewOrcamentoResumo.RowCount > 0 Then
                Dim dr As DataRow = grdViewOrcamentoResumo.GetDataRow(grdViewOrcamentoResumo.FocusedRowHandle)
                If Not IsNothing(dr) Then

                    Try

                        ' SqlComp is handed to CarregaTransferenciaResumoOrcamento as a fragment.
                        ' Options 1 and 2 both add ",sub_estoque", and any other index, such as
                        ' -1, leaves it empty with no grouping.
                        Dim SqlComp As String = ""

                        Select Case optOpcaoVisualizacao.SelectedIndex
                            Case 0
                                SqlComp = ""
                            Case 1
                                SqlComp = ",sub_estoque"
                            Case 2
                                SqlComp = ",sub_estoque"
                        End Select

                        ' Grouping from the previous call is cleared before rebinding, so a flat
                        ' option 0 result does not inherit groups from an earlier option.
                        grdViewResumo.ClearGrouping()
                        orcamento = New cls_orcamento()
                        orcamento.IdLojaCadastro = idloja
                        orcamento.Transferencia.NumeroOrcamento = dr("numero_orcamento").ToString()
                        grdControlResumo.DataSource = orcamento.CarregaTransferenciaResumoOrcamento(SqlComp)
                        orcamento = Nothing
                        ' Options 1 and 2 share the same query and differ only in grouping. For
                        ' example, option 2 nests sub_estoque, then grupo, then subgrupo, through
                        ' GroupIndex 0, 1 and 2, so the grupo and subgrupo columns must exist in
                        ' the result.
                        Select Case optOpcaoVisualizacao.SelectedIndex
                            Case 0
                                grdViewResumo.ClearGrouping()
                            Case 1
                                grdViewResumo.Columns("sub_estoque").GroupIndex = 0
                            Case 2
                                grdViewResumo.Columns("sub_estoque").GroupIndex = 0
                                grdViewResumo.Columns("grupo").GroupIndex = 1
                                grdViewResumo.Columns("subgrupo").GroupIndex = 2
                        End Select
                        ' Groups are expanded so every row is visible right after loading.
                        ' ExpandirContrairGrupos can collapse them again later.
                        grdViewResumo.ExpandAllGroups()
                        grdViewResumo.BestFitColumns()
                    Catch ex As Exception
                        orcamento = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    End Try
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hides all ribbon groups first and then shows only the ones for the selected tab, so no group
    ''' from a previous tab stays visible. A tab index outside 0 to 4 leaves every group hidden.
    ''' </summary>
    Sub MovimentacaoTab()
        Try

            grupoCarregarProdutos.Visible = False
            grupoContrair.Visible = False
            grupoExpandir.Visible = False
            grupoOcultarOrcamentos.Visible = False
            grupoImprimir.Visible = False
            grupoCancelarLancamento.Visible = False
            grupoCancelarTodosLancamentos.Visible = False
            grupoCarregaOrcamentoPendente.Visible = False
            grupoExcluirLancamento.Visible = False
            grupoFinalizaTransferencia.Visible = False
            grupoEstoqueOrcamento.Visible = False
            grupoExcluirLancamento.Visible = False
            grupoImprimeSolicitacao.Visible = False
            grupoFinalizarOrcamento.Visible = False
            grupoLancamentoFinalizado.Visible = False

            Select Case tabcontrol.SelectedTabPageIndex
                Case 0
                    grupoCarregaOrcamentoPendente.Visible = True
                    grupoExcluirLancamento.Visible = True
                Case 1
                    grupoImprimeSolicitacao.Visible = True
                Case 2
                    grupoCarregarProdutos.Visible = True
                    grupoEstoqueOrcamento.Visible = True
                    grupoFinalizaTransferencia.Visible = True
                Case 3
                    grupoCancelarLancamento.Visible = True
                    ' grupoCancelarTodosLancamentos is explicitly kept hidden on this tab as well,
                    ' so this method never shows it.
                    grupoCancelarTodosLancamentos.Visible = False
                    grupoLancamentoFinalizado.Visible = True
                Case 4
                    grupoContrair.Visible = True
                    grupoExpandir.Visible = True
                    grupoOcultarOrcamentos.Visible = True
                    grupoImprimir.Visible = True
                    grupoFinalizarOrcamento.Visible = True
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the budget list panel. Any visibility state other than Always, not just Never,
    ''' switches it to Always.
    ''' </summary>
    Sub OcultaOrcamentos()
        Try
            If lciOrcamentos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                lciOrcamentos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                lciOrcamentos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Errors here are only shown to the user and are not passed to GravaErroGeral.
    ''' </summary>
    Sub ExpandirContrairGrupos(expandir As Boolean)
        Try
            If expandir = True Then
                grdViewResumo.ExpandAllGroups()
            Else
                grdViewResumo.CollapseAllGroups()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Prints the summary grid. The row check is on grdViewResumo, while the header text comes from
    ''' the row focused in grdViewOrcamentoResumo, which matches the summary only while that focus
    ''' is unchanged since CarregaResumoOrcamento.
    ''' </summary>
    Sub ImprimirResumo()
        Try
            If grdViewResumo.RowCount > 0 Then
                Dim dr As DataRow = grdViewOrcamentoResumo.GetDataRow(grdViewOrcamentoResumo.FocusedRowHandle)
                If Not IsNothing(dr) Then

                    ' The print fonts reuse the on-screen font family at size 7, with the header
                    ' bold.
                    Dim fonte As New System.Drawing.Font(grdViewResumo.Appearance.Row.Font.Name, 7, FontStyle.Regular)
                    Dim fonteCabecalho As New System.Drawing.Font(grdViewResumo.Appearance.Row.Font.Name, 7, FontStyle.Bold)

                    ' With ExpandAllGroups off, the printout follows the current expand or
                    ' collapse state set through ExpandirContrairGrupos.
                    grdViewResumo.OptionsPrint.ExpandAllGroups = False
                    grdViewResumo.OptionsPrint.PrintDetails = True
                    grdViewResumo.OptionsPrint.UsePrintStyles = True
                    grdViewResumo.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
                    grdViewResumo.AppearancePrint.Row.Font = fonte
                    grdViewResumo.AppearancePrint.HeaderPanel.Font = fonteCabecalho
                    grdViewResumo.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.White
                    grdViewResumo.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White

                    ' The title carries the client's fantasy name and the subtitle the budget
                    ' number. The remaining arguments are passed unchanged to
                    ' FormataImpressaoRelatorio.
                    FormataImpressaoRelatorio(grdControlResumo, "Cliente: " + dr("cliente_fantasia").ToString(), "Resumo Orçamento Nº: " + dr("numero_orcamento").ToString(), False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the focused finalized launch to pending. The permission check runs before the
    ''' confirmation prompt, so a user without access is never asked to confirm.
    ''' </summary>
    Sub CancelamentoLancamento(todosLancamentos As Boolean)
        Try
            If grdViewFinalizados.RowCount > 0 Then
                Dim dr As DataRow = grdViewFinalizados.GetDataRow(grdViewFinalizados.FocusedRowHandle)
                If Not IsNothing(dr) Then

                    If VerificaPermissaoUsuario(PerfildoOperadorLogado, "orcamento_excluir_transferencia") = False Then
                        MsgBox("Acesso insuficiente para esta operação!", MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If

                    If MsgBox("Você deseja realmente realizar esta operação?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                        Try
                            ' The form is disabled and a progress bar opened for the duration of
                            ' the cancel. The same utilitarios instance is passed into
                            ' CancelaLancamentoTransferencia, presumably to drive that bar.
                            Me.Enabled = False
                            utilitarios = New cls_utilitarios()
                            utilitarios.BarraProgressoInicializa(Me)
                            orcamento = New cls_orcamento()
                            orcamento.IdLojaCadastro = idloja
                            orcamento.Transferencia.NumeroOrcamento = dr("numero_orcamento").ToString()
                            orcamento.Transferencia.NumeroLancamento = dr("numero_lancamento").ToString()
                            orcamento.CancelaLancamentoTransferencia(utilitarios)
                            orcamento = Nothing
                            ' The finalized launches are reloaded for the budget still focused in
                            ' grdViewOrcamentos. If none are left, NovoForm is called. Otherwise
                            ' both pending grids are refreshed so the returned launch appears
                            ' there.
                            Me.CarregaLancamentoFinalizados()
                            If grdViewFinalizados.RowCount <= 0 Then
                                Me.NovoForm()
                            Else
                                Me.CarregarOrcamentoPendente()
                                Me.CarregarOrcamentoPendenteProdutos()
                            End If

                            utilitarios.BarraProgressoFecha()
                            utilitarios = Nothing
                            Me.Enabled = True
                            MsgBox("Operação concluída com sucesso, o lançamento voltou para o setor de pendente!", MsgBoxStyle.Information, "Gw")
                        Catch ex As Exception
                            ' The error path also re-enables the form and closes the progress bar,
                            ' so a failed cancel does not leave the screen locked.
                            Me.Enabled = True
                            utilitarios.BarraProgressoFecha()
                            utilitarios = Nothing
                            orcamento = Nothing
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        End Try
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the pending budgets of the current store. CarregarOrcamentoPendenteProdutos then works
    ''' from the row focused in this grid.
    ''' </summary>
    Sub CarregarOrcamentoPendente()
        Try
            Try
                orcamento = New cls_orcamento()
                orcamento.IdLojaCadastro = idloja
                grdControlOrcamentoPendente.DataSource = orcamento.CarregaOrcamentosPendentesLancamento()
                grdViewOrcamentoPendente.BestFitColumns()
                orcamento = Nothing
            Catch ex As Exception
                orcamento = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the grouped pending products of the focused pending budget into the grid that
    ''' CarregaFormOrcamentoPendente reads.
    ''' </summary>
    Sub CarregarOrcamentoPendenteProdutos()
        Try
            Try
                If grdViewOrcamentoPendente.RowCount > 0 Then
                    Dim dr As DataRow = grdViewOrcamentoPendente.GetDataRow(grdViewOrcamentoPendente.FocusedRowHandle)
                    If Not IsNothing(dr) Then
                        orcamento = New cls_orcamento()
                        orcamento.IdLojaCadastro = idloja
                        orcamento.Transferencia.NumeroOrcamento = dr("numero_orcamento").ToString()
                        grdControlProdutosPendentes.DataSource = orcamento.CarregaTransferenciaPendentesAgrupados()
                        grdViewProdutosPendentes.BestFitColumns()
                        orcamento = Nothing
                    End If
                End If
            Catch ex As Exception
                orcamento = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the focused pending launch into the entry fields. It refuses if either the launch or
    ''' the budget field already holds a number, which is the opposite of the delete guard that
    ''' needs both.
    ''' </summary>
    Sub CarregaFormOrcamentoPendente()
        Try
            If grdViewProdutosPendentes.RowCount > 0 Then
                Dim dr As DataRow = grdViewProdutosPendentes.GetDataRow(grdViewProdutosPendentes.FocusedRowHandle)
                If Not IsNothing(dr) Then
                    If IsNumeric(lblNumeroLancamento.Text) Or IsNumeric(txtNumeroOrcamento.Text) Then
                        MsgBox("Existe um lançamento em aberto necessário finaliza-lo!", MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If
                    If MsgBox("Você confirma o lançamento?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                        Try
                            Dim dt As New DataTable()
                            orcamento = New cls_orcamento()
                            orcamento.IdLojaCadastro = idloja
                            orcamento.Transferencia.NumeroLancamento = dr("numero_lancamento").ToString()
                            orcamento.Transferencia.NumeroOrcamento = dr("numero_orcamento").ToString()
                            ' The header is fetched again by launch and budget number, and only
                            ' its first row is used. An empty result leaves the fields untouched
                            ' and shows a message.
                            dt = orcamento.CarregaTransferenciaLancamento()
                            If dt.Rows.Count > 0 Then

                                ' Each column is converted implicitly from Object. A DBNull raises
                                ' an error that the inner Catch reports, and any fields filled
                                ' before it keep their new values.
                                lblNumeroLancamento.Text = dt.Rows(0)("numero_lancamento")
                                txtNumeroOrcamento.Text = dt.Rows(0)("numero_orcamento")
                                lblFantasia.Text = dt.Rows(0)("cliente_fantasia")
                                lblRazao.Text = dt.Rows(0)("cliente_razao")
                                dtpDataOperacao.EditValue = CDate(dt.Rows(0)("data_operacao"))
                                ' The mapping mirrors ExcluiProdutoLancamento: "ENTRADA" selects
                                ' option 0 and anything else selects option 1.
                                If dt.Rows(0)("operacao") = "ENTRADA" Then
                                    optEstoque.SelectedIndex = 0
                                Else
                                    optEstoque.SelectedIndex = 1
                                End If
                                cmbSubEstoque.Text = dt.Rows(0)("sub_estoque")

                                txtCodigoEmpresa.Text = dt.Rows(0)("idloja_estoque")
                                lblFantasiaEmpresa.Text = dt.Rows(0)("idloja_estoque_fantasia")

                                txtSetorEstoque.Text = dt.Rows(0)("setor_estoque")

                                ' Products are loaded before the launch tab is shown.
                                ' MovimentacaoTab then runs so the ribbon matches that tab, and
                                ' focus goes to the product code for immediate entry.
                                CarregaProdutosLancamento()
                                abaLancamento.Show()
                                MovimentacaoTab()
                                txtCodigoProduto.Focus()
                            Else
                                MsgBox("Não foi possível selecionar este lançamento!", MsgBoxStyle.Critical, "Gw")
                            End If

                        Catch ex As Exception
                            orcamento = Nothing
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        End Try
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
