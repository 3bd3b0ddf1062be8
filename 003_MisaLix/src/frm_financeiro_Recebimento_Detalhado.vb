' A form for reviewing the receipts of one cash closing, grouped by description and type, with a
' drill-down into the individual entries of a group and a way to post the checked groups as
' financial credit entries. On load it builds the columns of both grids, fills the grouped grid
' for the closing number read from the label on frm_financeiro_concilia_caixa, and then loads the
' details of the focused group. Clicking the grouped grid, or moving through it with the up and
' down keys, reloads those details. GravaRecebimentos reloads the detail rows of every checked
' group and writes one entry per row. Each entry is filled from the payment-method settings and
' the closing data. The helper objects in the class fields are created inside each operation and
' set to Nothing when it ends.
Imports DevExpress.XtraEditors.Repository

Public Class frm_financeiro_Recebimento_Detalhado

    ''' <summary>
    ''' Created fresh by each load or save method and set back to Nothing afterwards, so no closing
    ''' state carries over from one call to the next.
    ''' </summary>
    Private conciliacao As cls_financeiro_conciliacao_caixa
    Private formaRecebimento As cls_cadastro_formas_recebimento
    Private utilitarios As cls_utilitarios

    ''' <summary>
    ''' Field names given here must match the columns returned by CarregaRecebimentosAgrupados and
    ''' CarregaRecebimentosDetalahado. Later code reads 'fechado', 'descricao', 'tipo' and 'valor'
    ''' by name.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        Try
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewRecebimentos, Me.grdControlRecebimentos, True, "fechado", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Check", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewRecebimentos, Me.grdControlRecebimentos, False, "descricao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewRecebimentos, Me.grdControlRecebimentos, False, "tipo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Espécie", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewRecebimentos, Me.grdControlRecebimentos, False, "valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor", DevExpress.Data.SummaryItemType.Sum, False)
            Me.grdViewRecebimentos.BestFitColumns()
            ' The checkbox editor stores 1 for checked and 0 for unchecked. GravaRecebimentos
            ' compares the cell's string form with "1", so these values and that test must change
            ' together.
            Dim repositoryItemCheckEdit1 As RepositoryItemCheckEdit = New RepositoryItemCheckEdit()
            With repositoryItemCheckEdit1
                .ValueChecked = 1
                .ValueUnchecked = 0
                .ValueGrayed = ""
            End With
            ' Index 0 relies on 'fechado' being the first column created above. Reordering the
            ' column calls would attach the checkbox to a different column.
            Me.grdViewRecebimentos.Columns(0).ColumnEdit = repositoryItemCheckEdit1
            Me.grdViewRecebimentos.BestFitColumns()

            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewDetalhados, Me.grdControlDetahados, True, "descricao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewDetalhados, Me.grdControlDetahados, False, "tipo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Espécie", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewDetalhados, Me.grdControlDetahados, False, "valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor", DevExpress.Data.SummaryItemType.Sum, False)
            Me.grdViewDetalhados.BestFitColumns()

        Catch ex As Exception
            ' Errors while building the grids are only logged through GravaErroGeral and are not
            ' shown to the user.
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The inner handler shows load failures to the user, so the outer handler runs only if that
    ''' handling itself throws.
    ''' </summary>
    Public Sub CarregaRecebimentoAgrupado()
        Try
            Try
                conciliacao = New cls_financeiro_conciliacao_caixa
                conciliacao.IdLojaCadastro = mdlLicenca.Idloja
                ' The closing number comes from the label text of the
                ' frm_financeiro_concilia_caixa default instance, so that form must already hold
                ' the closing being reconciled.
                conciliacao.NumeroFechamento = frm_financeiro_concilia_caixa.lblNumeroFechamento.Text

                Me.grdControlRecebimentos.DataSource = conciliacao.CarregaRecebimentosAgrupados()
                Me.grdViewRecebimentos.BestFitColumns()
                conciliacao = Nothing
            Catch ex As Exception
                conciliacao = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            End Try
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' When the grouped grid is empty or has no focused data row, nothing is loaded and the detail
    ''' grid keeps its previous contents.
    ''' </summary>
    Public Sub CarregaRecebimentoDetalhados()
        Try
            Try
                If Me.grdViewRecebimentos.RowCount > 0 Then
                    Dim _row As DataRow
                    _row = Me.grdViewRecebimentos.GetFocusedDataRow
                    If Not IsNothing(_row) Then
                        conciliacao = New cls_financeiro_conciliacao_caixa
                        conciliacao.IdLojaCadastro = mdlLicenca.Idloja
                        conciliacao.NumeroFechamento = frm_financeiro_concilia_caixa.lblNumeroFechamento.Text

                        ' The details are filtered by the focused group's description and type,
                        ' both passed as strings.
                        Me.grdControlDetahados.DataSource = conciliacao.CarregaRecebimentosDetalahado(_row("descricao").ToString(), _row("tipo").ToString())
                        Me.grdViewDetalhados.BestFitColumns()
                        conciliacao = Nothing
                    End If
                End If
            Catch ex As Exception
                conciliacao = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            End Try
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub VoltaTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns silently unless the grouped grid has rows and a focused data row, even though the
    ''' focused row is not used further. The rows actually posted come from the checkboxes.
    ''' </summary>
    Public Sub GravaRecebimentos()
        Try
            If Me.grdViewRecebimentos.RowCount > 0 Then

                Dim _row As DataRow
                _row = Me.grdViewRecebimentos.GetFocusedDataRow
                If Not IsNothing(_row) Then
                    Me.grdViewDetalhados.Focus()
                    Dim selecao As Integer = 0
                    ' Only checks whether any row is checked, stopping at the first one found.
                    ' selecao works purely as a flag.
                    For i As Integer = 0 To Me.grdViewRecebimentos.RowCount - 1
                        If Me.grdViewRecebimentos.GetRowCellValue(i, "fechado").ToString = "1" Then
                            selecao = 1
                            Exit For
                        End If
                    Next

                    If selecao <= 0 Then
                        MsgBox("Necessário selecionar pelo menos 1 recebimento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If

                    ' DefaultButton2 makes No the default answer, so pressing Enter does not
                    ' confirm the posting.
                    If MsgBox("Você confirma a inserção das contas?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                        ' Disabling the form also blocks F5 and Escape, because the KeyDown
                        ' handler exits while the form is disabled.
                        Me.Enabled = False
                        conciliacao = New cls_financeiro_conciliacao_caixa
                        utilitarios = New cls_utilitarios
                        formaRecebimento = New cls_cadastro_formas_recebimento

                        conciliacao.IdLojaCadastro = mdlLicenca.Idloja
                        conciliacao.NumeroFechamento = frm_financeiro_concilia_caixa.lblNumeroFechamento.Text
                        Dim table As DataTable


                        'Carrega lista dos recebimentos selecionados
                        For i As Integer = 0 To Me.grdViewRecebimentos.RowCount - 1
                            ' Each checked group is reloaded from the data source rather than
                            ' taken from the detail grid. Entries are therefore posted for every
                            ' checked group, not only the one shown below.
                            If Me.grdViewRecebimentos.GetRowCellValue(i, "fechado").ToString = "1" Then
                                table = conciliacao.CarregaRecebimentosDetalahado(Me.grdViewRecebimentos.GetRowCellValue(i, "descricao").ToString(), Me.grdViewRecebimentos.GetRowCellValue(i, "tipo").ToString())
                                ' A checked group with no detail rows posts nothing.
                                If table.Rows.Count > 0 Then
                                    For rw As Integer = 0 To table.Rows.Count - 1

                                        '===== Carrega variaveis recebimento ========================
                                        formaRecebimento.IdLojaCadastro = mdlLicenca.Idloja
                                        formaRecebimento.DescricaoFormaRecebimento = Me.grdViewRecebimentos.GetRowCellValue(i, "descricao").ToString()
                                        formaRecebimento.TipoFormaRecebimento = Me.grdViewRecebimentos.GetRowCellValue(i, "tipo").ToString()
                                        ' The payment-method settings are reloaded for every
                                        ' detail row. If CarregaVariaveisFormaRecebimento returns
                                        ' False, that row is skipped with no message and no entry
                                        ' is written for it.
                                        If formaRecebimento.CarregaVariaveisFormaRecebimento(True) Then

                                            ' Refreshes Fechamento, whose DataEmissao supplies the
                                            ' opening, emission and default due dates below.
                                            conciliacao.CarregaVariaveisFechamento()

                                            '=========== Carrega lançamentos =========================
                                            conciliacao.Lancamento.Acrescimo = "0"
                                            conciliacao.Lancamento.Banco = formaRecebimento.Banco
                                            conciliacao.Lancamento.CodigoCliente = ""
                                            conciliacao.Lancamento.DataAberturaCaixa = conciliacao.Fechamento.DataEmissao
                                            conciliacao.Lancamento.DataEmissao = conciliacao.Fechamento.DataEmissao
                                            conciliacao.Lancamento.DiaSemana = formaRecebimento.DiaSemanaTicket
                                            ' The due date defaults to the closing's emission
                                            ' date. It changes only when DiasRecebimentos is
                                            ' numeric and greater than zero. For example, with 30
                                            ' days the value from CalculaDiaVencimento is used,
                                            ' but for type "TICKET" the result of
                                            ' CalculaDiaRecebimentoTicket replaces it.
                                            conciliacao.Lancamento.DataVencimento = conciliacao.Fechamento.DataEmissao

                                            If IsNumeric(formaRecebimento.DiasRecebimentos) Then
                                                If formaRecebimento.DiasRecebimentos > 0 Then
                                                    conciliacao.Lancamento.DataVencimento = utilitarios.CalculaDiaVencimento(conciliacao.Lancamento.DataEmissao, formaRecebimento.DiasRecebimentos, True, True)
                                                    If formaRecebimento.TipoFormaRecebimento = "TICKET" Then
                                                        conciliacao.Lancamento.DataVencimento = utilitarios.CalculaDiaRecebimentoTicket(formaRecebimento.DescricaoFormaRecebimento, conciliacao.Lancamento.DataEmissao, True, "")
                                                    End If
                                                End If
                                            End If

                                            conciliacao.Lancamento.Desconto = "0"
                                            conciliacao.Lancamento.DiasRecebimento = formaRecebimento.DiasRecebimentos
                                            conciliacao.Lancamento.Fantasia = formaRecebimento.DescricaoFormaRecebimento
                                            conciliacao.Lancamento.IdBanco = formaRecebimento.IdBanco
                                            conciliacao.Lancamento.IdCredorDevedor = formaRecebimento.IdFormaRecebimento
                                            conciliacao.Lancamento.IdLancamentoFinanceiro = ""
                                            conciliacao.Lancamento.IdVinculado = "0"
                                            conciliacao.Lancamento.NomeClienteFantasia = ""
                                            ' Assigns the property to itself, so Lancamento keeps
                                            ' whatever movement number it already holds.
                                            conciliacao.Lancamento.NumeroCaixaMovimento = conciliacao.Lancamento.NumeroCaixaMovimento
                                            conciliacao.Lancamento.NumeroFechamento = frm_financeiro_concilia_caixa.lblNumeroFechamento.Text
                                            conciliacao.Lancamento.Observacao = ""
                                            conciliacao.Lancamento.Plano1 = formaRecebimento.Plano1
                                            conciliacao.Lancamento.Plano2 = formaRecebimento.Plano2
                                            conciliacao.Lancamento.Plano3 = formaRecebimento.Plano3
                                            conciliacao.Lancamento.Plano4 = formaRecebimento.Plano4
                                            conciliacao.Lancamento.Razao = formaRecebimento.TipoFormaRecebimento
                                            conciliacao.Lancamento.RazaoSocialCliente = ""
                                            conciliacao.Lancamento.SetorCadastro = SetorCadastro.RECEBIMENTOS
                                            conciliacao.Lancamento.SetorFinanceiro = SetorFinanceiro.CREDITO
                                            ' The gross value is the detail row's valor, so each
                                            ' detail row becomes its own entry rather than one
                                            ' summed entry per group.
                                            conciliacao.Lancamento.ValorBruto = table.Rows(rw)("valor")

                                            ' With a numeric rate, the discount is derived and
                                            ' formatted to two decimals and subtracted from the
                                            ' gross value. For example, if
                                            ' CalculaPorcentagemValorReal yields 2.50 for a valor
                                            ' of 100, Liquido is 100 - 2.50 = 97.50. Otherwise the
                                            ' rate is 0, Desconto stays at "0" and Liquido equals
                                            ' the gross value.
                                            If IsNumeric(formaRecebimento.TaxaDesconto) Then
                                                conciliacao.Lancamento.TaxaDesconto = formaRecebimento.TaxaDesconto
                                                conciliacao.Lancamento.Desconto = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(table.Rows(rw)("valor"), formaRecebimento.TaxaDesconto))
                                                conciliacao.Lancamento.Liquido = CDbl(table.Rows(rw)("valor")) - CDbl(conciliacao.Lancamento.Desconto)
                                            Else
                                                conciliacao.Lancamento.TaxaDesconto = 0
                                                conciliacao.Lancamento.Liquido = table.Rows(rw)("valor")

                                            End If
                                            '=========================================================

                                            '=== Grava conta entrada ============================
                                            conciliacao.GravaLancamentoFinanceiro(False)
                                            '=====================================================
                                        End If
                                    Next
                                End If
                            End If
                        Next

                        ' Reached after every checked group has been processed and each entry has
                        ' been written inside the loop. The form is then re-enabled, the helpers
                        ' are released, success is reported and the form closes.
                        Me.Enabled = True
                        conciliacao = Nothing
                        utilitarios = Nothing
                        formaRecebimento = Nothing
                        MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                        VoltaTela()
                    End If
                End If
            End If
        Catch ex As Exception
            ' On any failure the form is re-enabled and the message is shown. Entries written
            ' before the failure are not undone here.
            Me.Enabled = True
            conciliacao = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: columns must exist before data is bound, and the detail load reads the
    ''' focused row of the grouped grid, so it must come after that grid is filled.
    ''' </summary>
    Private Sub frm_financeiro_Recebimento_Detalhado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CriaEstruturaGrid()
        CarregaRecebimentoAgrupado()
        CarregaRecebimentoDetalhados()
    End Sub

    Private Sub frm_financeiro_Recebimento_Detalhado_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Ignores shortcuts while a posting is running and the form is disabled.
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.F5 Then
            GravaRecebimentos()
        End If


        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the detail grid for whichever grouped row is focused after the click.
    ''' </summary>
    Private Sub grdControlRecebimentos_Click(sender As Object, e As EventArgs) Handles grdControlRecebimentos.Click
        CarregaRecebimentoDetalhados()
    End Sub

    ''' <summary>
    ''' Uses KeyUp so the focused row has already moved when the details are reloaded for it.
    ''' </summary>
    Private Sub grdControlRecebimentos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlRecebimentos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaRecebimentoDetalhados()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' The toolbar button and the F5 key take the same posting path.
    ''' </summary>
    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        GravaRecebimentos()
    End Sub
End Class
