' Lists the current store's purchase invoices in a master grid. For the focused invoice, it fills
' two detail grids with that invoice's products and installments. The master query runs either by
' a date range or by one field chosen in a combo plus a typed criterion. The emission-date,
' cost-center and group/subgroup actions save through the shared NotaFiscal object and then re-run
' the query, while deletion resets the form instead. Before each backend call, the code sets
' IdLojaCadastro from the global Idloja and NumeroControle from the focused row's "Nº Ctrl" cell.
' Choices made in the selection dialogs are read back from the public Ultilitarios fields, which
' are cleared before each dialog opens.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid

Public Class frm_compras_gestor
    ''' <summary>
    ''' A single instance is reused by every query and edit, and its properties keep the values of
    ''' the last call. Each method therefore sets the ones it needs, such as IdLojaCadastro and
    ''' NumeroControle, right before calling into it.
    ''' </summary>
    Dim NotaFiscal As New cls_entrada_nota
    Dim Financeiro As New cls_financeiro_contas
    ''' <summary>
    ''' Public, and the code reads the chosen plans and groups from its PlanoConta1 to PlanoConta4,
    ''' GrupoProduto and SubGrupoProduto properties after the selection dialogs close. It is also
    ''' passed to the master query and drives the progress bar.
    ''' </summary>
    Public Ultilitarios As New cls_utilitarios
#Region "Funcoes"

    ''' <summary>
    ''' Deletes the invoice focused in the master grid after a Yes confirmation and a non-empty
    ''' reason. It returns True only when the deletion call completes. It returns False when the
    ''' reason is blank or the deletion raises an error.
    ''' </summary>
    Public Function ExcluirNfe() As Boolean
        Try

            Dim dtrNfe As DataRow
            Dim strMotivo As String
            'Pede para confirmar
            If grdViewNfe.RowCount > 0 Then
                ' GetFocusedDataRow can return Nothing when no data row is focused, so the check
                ' below guards every cell read.
                dtrNfe = grdViewNfe.GetFocusedDataRow
                If IsNothing(dtrNfe) = False Then
                    ' vbDefaultButton2 makes No the default button, so pressing Enter on the
                    ' question does not delete anything.
                    If MsgBox("Você confirma a exclusão dessa nota fiscal?" & vbCrLf & "Nº Nfe: " & dtrNfe.Item("Nº Nfe").ToString, vbDefaultButton2 + vbYesNo, "Gw") = vbYes Then

                        'Pede o motivo da exclusão
                        strMotivo = InputBox("Informe o motivo da exclusão!", "Exclusão Nfe")
                        ' InputBox returns an empty string on Cancel, so cancelling and typing
                        ' only spaces both stop here with False before anything reaches the
                        ' backend.
                        If Trim(strMotivo) = "" Then Return False
                        ' The reason is trimmed, stripped of accents and cut to at most 499
                        ' characters. For example, a 600-character reason keeps only its first 499
                        ' before being upper-cased.
                        strMotivo = Mid(Trim(RemoveAcentos(strMotivo)), 1, 499)
                        NotaFiscal.MotivoExclusao = UCase(strMotivo)

                        'Pega o id da loja de cadastro
                        NotaFiscal.IdLojaCadastro = Idloja
                        'Guarda o numero de controle
                        NotaFiscal.NumeroControle = dtrNfe.Item("Nº Ctrl").ToString()
                        'Exclui o nota fiscal
                        Try
                            ' An error from the deletion is shown to the user and turned into
                            ' False here, so the outer handler is not reached and GravaErroGeral
                            ' does not log it.
                            NotaFiscal.ExcluirNfeJaEntregue()
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                            Return False
                        End Try

                        MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                        ' Resetting empties all three grids instead of re-running the query, so
                        ' after a deletion the user queries again to see the list.
                        Call NovoForm()
                        Return True
                    End If
                End If
            End If


        Catch ex As Exception
            ' Other exceptions are logged, and the function then ends without a Return, which
            ' yields the Boolean default False.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' Defines the columns of the three grids once, at load. Several names here are also read
    ''' elsewhere in this form and must stay in step. These are "Nº Nfe" and "Nº Ctrl" in the master
    ''' grid, "Cód.Int" in the products grid, and the ten master columns that ImprimirNfe hides and
    ''' shows again.
    ''' </summary>
    Private Sub CriaEstruturaGrid()
        Try
            'Criar grid
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, True, "Nº Nfe", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Série", FormatType.Numeric, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Nº Ctrl", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Entrada", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Bonificada", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Emissão", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Money columns use "{0:c2}", the current culture's currency with two decimals.
            ' Besides the type and the format, they differ from the plain columns only by True in
            ' the ninth argument.
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "V.Produto", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "V.St", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "V.Frete", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "V.Seguro", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "V.Desconto", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "V.Acréscimo", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "V.IPI", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Valor NFe", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Fantasia", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Razão", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Cnpj", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Dta.Operação", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Plano1", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Plano2", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Plano3", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Plano4", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Nº Pedido", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Chave NFe", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Widths are fitted here to the empty grid, and the query methods refit them after
            ' each binding so they follow the loaded content.
            grdViewNfe.BestFitColumns()


            'Criar grid
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "id", FormatType.None, False, False, "", False, False, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Cód.Int", FormatType.None, False, True, False, False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Cód.For", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Estoque", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Descrição", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "V.Unitário", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Acréscimo", FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Desconto", FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Qtd", FormatType.Numeric, False, False, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Total", FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Fator alone uses "{0:n2}", a plain number with two decimals and no currency symbol,
            ' unlike the monetary columns around it.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Fator", FormatType.Numeric, False, False, "{0:n2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Und.Compra", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Und.Venda", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Grupo", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "SubGrupo", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano1", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano2", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano3", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano4", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewProdutos.BestFitColumns()

            'Criar grid
            CriaColunaGridGeral(grdViewDuplicatas, grdControlDuplicatas, True, "id", FormatType.None, False, True, "", False, False, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewDuplicatas, grdControlDuplicatas, False, "Nº Duplicata", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewDuplicatas, grdControlDuplicatas, False, "Nº Conta", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewDuplicatas, grdControlDuplicatas, False, "Vencimento", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewDuplicatas, grdControlDuplicatas, False, "Valor", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewDuplicatas.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the filters to the current month and drops all grid data without querying. The load
    ''' handler calls it before the first query, so that query reads these default dates.
    ''' </summary>
    Private Sub NovoForm()
        Try
            ' Builds the first day of the current month from text. For example, month 3 gives
            ' "1/3/" followed by the year, so the default range runs from that day to today.
            dtpInicial.EditValue = CDate(1 & "/" & DateTime.Now.Month & "/" & DateTime.Now.Year)
            dtpFinal.EditValue = DateTime.Now.Date
            ' Clearing this box also affects the edit actions. They refresh with the criterion
            ' query only while it holds text, so after a reset they fall back to the date query.
            txtCriterio.Text = ""
            grdControlNfe.DataSource = Nothing
            grdControlDuplicatas.DataSource = Nothing
            grdControlProdutos.DataSource = Nothing
            ' Leaves the focus on the start date. From there, Enter moves on to the end date, and
            ' Enter on the end date runs the query.
            dtpInicial.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the master query by date range when PorData is True, otherwise by the combo's field and
    ''' the typed criterion. It then binds the result and loads the details of the row focused after
    ''' binding. All three grids are emptied first, so a validation failure leaves the form with no
    ''' data rather than rows from an older query.
    ''' </summary>
    Private Sub ConsultaNFe(ByVal PorData As Boolean)
        Try
            'Pega o id da loja de cadastro
            NotaFiscal.IdLojaCadastro = Idloja
            'Apaga as grid
            grdControlProdutos.DataSource = Nothing
            grdControlNfe.DataSource = Nothing
            grdControlDuplicatas.DataSource = Nothing

            ' Both editors must hold dates and the range must not be reversed. An equal start and
            ' end is accepted and queries a single day.
            If PorData = True Then
                If IsDate(dtpInicial.EditValue) = False Then
                    MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                    dtpInicial.Focus()
                    Exit Sub
                End If

                If IsDate(dtpFinal.EditValue) = False Then
                    MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                    dtpFinal.Focus()
                    Exit Sub
                End If

                If CDate(dtpInicial.EditValue) > CDate(dtpFinal.EditValue) Then
                    MsgBox("Data inicial superior a data final,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    dtpInicial.Focus()
                    Exit Sub
                End If

                ' The progress bar opens only after every check above has passed, so the early
                ' Exit Sub paths never open it.
                Call Ultilitarios.BarraProgressoInicializa(Me)

                ' Dates are converted with CStr, so they reach the query in the current culture's
                ' short date format. The field and criterion arguments are empty in this mode.
                grdControlNfe.DataSource = NotaFiscal.ConsultaNFe(True, CStr(dtpInicial.EditValue), CStr(dtpFinal.EditValue), "", "", Ultilitarios)
                grdViewNfe.BestFitColumns()

                ' The bar is closed right after binding and before CarregaProdutoNfe runs, so the
                ' detail loading happens without it.
                Call Ultilitarios.BarraProgressoFecha()

            Else

                ' Trim makes a criterion of only spaces count as empty.
                If Trim(txtCriterio.Text) = "" Then
                    MsgBox("Necessário informar o critério da consulta,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    txtCriterio.Focus()
                    Exit Sub
                End If

                ' Only the four numeric search fields are checked, so "123" passes and "12a" is
                ' rejected. Text fields such as Fantasia or Chave NFe accept any input. These
                ' labels must match the items added in DadosOpcaoCombo character for character.
                Select Case cmbOpcaoProcura.Text
                    Case "Nº NFe", "Nº Pedido", "Código Produto", "Nº Ctrl"
                        If IsNumeric(txtCriterio.Text) = False Then
                            MsgBox("Necessário informar o numero,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                            txtCriterio.Focus()
                            Exit Sub
                        End If
                End Select

                Call Ultilitarios.BarraProgressoInicializa(Me)

                ' The combo text itself tells the query which field to search, and the criterion
                ' is passed untrimmed. The date arguments are empty in this mode.
                grdControlNfe.DataSource = NotaFiscal.ConsultaNFe(False, "", "", cmbOpcaoProcura.Text, txtCriterio.Text, Ultilitarios)
                grdViewNfe.BestFitColumns()

                Call Ultilitarios.BarraProgressoFecha()

            End If

            ' Fills the product and installment grids for the row that is focused once the new
            ' data is bound. With an empty result it does nothing, so those grids stay empty as
            ' cleared above.
            Call CarregaProdutoNfe()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the search-field combo and preselects "Nº NFe". These labels are shown to the user and
    ''' also passed verbatim to ConsultaNFe, so the numeric ones must stay spelled as in its Select
    ''' Case.
    ''' </summary>
    Private Sub DadosOpcaoCombo()
        Try
            cmbOpcaoProcura.Properties.Items.Clear()
            cmbOpcaoProcura.Properties.Items.Add("Nº NFe")
            cmbOpcaoProcura.Properties.Items.Add("Nº Ctrl")
            cmbOpcaoProcura.Properties.Items.Add("Fantasia")
            cmbOpcaoProcura.Properties.Items.Add("Razão Social")
            cmbOpcaoProcura.Properties.Items.Add("Chave NFe")
            cmbOpcaoProcura.Properties.Items.Add("Nº Pedido")
            cmbOpcaoProcura.Properties.Items.Add("Código Produto")
            cmbOpcaoProcura.Properties.Items.Add("Descrição Produto")
            cmbOpcaoProcura.Text = "Nº NFe"
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the products and installments of the focused invoice into the detail grids. It runs
    ''' after each query, on a click in the master grid and on the Up and Down arrows there. With no
    ''' rows or no focused data row, the detail grids keep whatever they held.
    ''' </summary>
    Private Sub CarregaProdutoNfe()
        Try
            Dim dtrNfe As DataRow
            ' RowCount is checked first, so an empty grid never reaches GetFocusedDataRow.
            If grdViewNfe.RowCount > 0 Then
                dtrNfe = grdViewNfe.GetFocusedDataRow
                If IsNothing(dtrNfe) = False Then
                    'Pega o id da loja de cadastro
                    NotaFiscal.IdLojaCadastro = Idloja
                    'Pega o numero de controle
                    NotaFiscal.NumeroControle = dtrNfe.Item("Nº Ctrl").ToString()
                    'Pega os produtos da nfe
                    grdControlProdutos.DataSource = NotaFiscal.CarregaInformacaoComprasProdutos()
                    ' Both detail loads use the NumeroControle set just before them, so the
                    ' products and installments shown come from the same invoice. Widths are
                    ' refitted after each binding.
                    grdViewProdutos.BestFitColumns()

                    'Pega as parcelas
                    grdControlDuplicatas.DataSource = NotaFiscal.CarregaInformacaoFaturaGrid()
                    grdViewDuplicatas.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a new expense plan (Plano1 to Plano4) and applies it either to the
    ''' focused product of the focused invoice (SetorProduto True) or to the whole invoice (False).
    ''' The Boolean passed to AlteraCentroCustoNfe is the opposite of SetorProduto. Only a Yes
    ''' confirmation followed by a True result from the save leads to the refresh and the success
    ''' message.
    ''' </summary>
    Private Sub AbrePlanoContaProduto(Optional SetorProduto As Boolean = True)
        Try
            ' Clearing the four plan fields first means that, once the dialog closes, empty values
            ' can only mean nothing was chosen, never a leftover from an earlier selection.
            Ultilitarios.PlanoConta1 = ""
            Ultilitarios.PlanoConta2 = ""
            Ultilitarios.PlanoConta3 = ""
            Ultilitarios.PlanoConta4 = ""

            Dim drwProduto As DataRow
            Dim drwNfe As DataRow

            If SetorProduto = True Then
                'Confere o grid de produto
                If grdViewProdutos.RowCount > 0 And grdViewNfe.RowCount > 0 Then
                    drwProduto = grdViewProdutos.GetFocusedDataRow
                    drwNfe = grdViewNfe.GetFocusedDataRow

                    ' Both rows are required on this path: the product row supplies "Cód.Int" and
                    ' the invoice row supplies "Nº Ctrl".
                    If IsNothing(drwProduto) = False And IsNothing(drwNfe) = False Then
                        'Pega o centro de custo do fornecedor
                        FormChamadaPlanoConta = "gw_planodespesa"
                        ' These shared values are set before the modal ShowDialog call.
                        ' FormChamadaPlanoConta is emptied as soon as the dialog returns, while
                        ' FormSelecionaPlanoConta keeps its value.
                        FormSelecionaPlanoConta = "COMPRAS ENTRADA NOTA FISCAL PRODUTO ACERTO"
                        frm_seleciona_plano_conta.ShowDialog()
                        FormChamadaPlanoConta = ""

                        ' Only Plano1 and Plano2 must be filled. Plano3 and Plano4 may stay empty
                        ' and are then passed on as empty strings.
                        If Ultilitarios.PlanoConta1 <> "" And Ultilitarios.PlanoConta2 <> "" Then
                            If MsgBox("Você confirma a alteração do centro de custo deste produto?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                                'Pega o id da loja de cadastro
                                NotaFiscal.IdLojaCadastro = Idloja
                                'Pega o produto
                                NotaFiscal.ProdutoNfe.CodigoProdutoInterno = drwProduto.Item("Cód.Int").ToString
                                'Pega o numero de controle
                                NotaFiscal.NumeroControle = drwNfe.Item("Nº Ctrl").ToString
                                'Passa o plano de conta
                                NotaFiscal.Emitente.Plano1 = Ultilitarios.PlanoConta1
                                NotaFiscal.Emitente.Plano2 = Ultilitarios.PlanoConta2
                                NotaFiscal.Emitente.Plano3 = Ultilitarios.PlanoConta3
                                ' Both paths write the plans to the same Emitente fields, and only
                                ' the Boolean argument of AlteraCentroCustoNfe differs between
                                ' them.
                                NotaFiscal.Emitente.Plano4 = Ultilitarios.PlanoConta4
                                'Altera o plano de conta
                                If NotaFiscal.AlteraCentroCustoNfe(False) = True Then
                                    'Atualiza o form
                                    If txtCriterio.Text <> "" Then
                                        ' The refresh re-runs the last query mode and rebuilds all
                                        ' three grids. Afterwards the focused row is whichever the
                                        ' grid focuses after binding, not necessarily the edited
                                        ' one.
                                        Call ConsultaNFe(False)
                                    Else
                                        Call ConsultaNFe(True)
                                    End If

                                    'Limpa o plano de conta selecionado
                                    Ultilitarios.PlanoConta1 = ""
                                    ' The plans are cleared only after a successful save. On
                                    ' refusal or a False result they keep the chosen values until
                                    ' the next call clears them at its start.
                                    Ultilitarios.PlanoConta2 = ""
                                    Ultilitarios.PlanoConta3 = ""
                                    Ultilitarios.PlanoConta4 = ""

                                    'Informa que a alteração ok
                                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                                End If
                            End If
                        End If
                    End If
                End If
            Else
                'Confere o grid de nfe
                If grdViewNfe.RowCount > 0 Then
                    drwNfe = grdViewNfe.GetFocusedDataRow
                    If IsNothing(drwNfe) = False Then
                        'Pega o centro de custo do fornecedor
                        FormChamadaPlanoConta = "gw_planodespesa"
                        ' Same flow as the product branch, except only the invoice row is required
                        ' and NumeroControle is the only key set. ProdutoNfe.CodigoProdutoInterno
                        ' is not assigned here and keeps whatever value it last had.
                        FormSelecionaPlanoConta = "COMPRAS ENTRADA NOTA FISCAL FORNECEDOR ACERTO"
                        frm_seleciona_plano_conta.ShowDialog()
                        FormChamadaPlanoConta = ""

                        If Ultilitarios.PlanoConta1 <> "" And Ultilitarios.PlanoConta2 <> "" Then
                            If MsgBox("Você confirma a alteração do centro de custo desta nota fiscal?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                                'Pega o id da loja de cadastro
                                NotaFiscal.IdLojaCadastro = Idloja
                                'Pega o numero de controle
                                NotaFiscal.NumeroControle = drwNfe.Item("Nº Ctrl").ToString
                                'Passa o plano de conta
                                NotaFiscal.Emitente.Plano1 = Ultilitarios.PlanoConta1
                                NotaFiscal.Emitente.Plano2 = Ultilitarios.PlanoConta2
                                NotaFiscal.Emitente.Plano3 = Ultilitarios.PlanoConta3
                                NotaFiscal.Emitente.Plano4 = Ultilitarios.PlanoConta4

                                'Altera o plano de conta
                                If NotaFiscal.AlteraCentroCustoNfe(True) = True Then
                                    'Atualiza o form
                                    If txtCriterio.Text <> "" Then
                                        Call ConsultaNFe(False)
                                    Else
                                        Call ConsultaNFe(True)
                                    End If

                                    'Limpa o plano de conta selecionado
                                    Ultilitarios.PlanoConta1 = ""
                                    Ultilitarios.PlanoConta2 = ""
                                    Ultilitarios.PlanoConta3 = ""
                                    Ultilitarios.PlanoConta4 = ""

                                    'Informa que a alteração ok
                                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            ' Exceptions from the dialog, the save or the refresh are logged here.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the pattern of the product path in AbrePlanoContaProduto, but with the
    ''' group/subgroup dialog. It clears GrupoProduto and SubGrupoProduto, opens
    ''' frm_selecao_grupo_subgrupo modally and requires both values. It then asks for confirmation,
    ''' saves through AlteraDadosProdutoNFe(False) and re-runs the last query mode.
    ''' </summary>
    Private Sub AlteraGrupoSubGrupoProduto()
        Try
            Ultilitarios.GrupoProduto = ""
            Ultilitarios.SubGrupoProduto = ""

            Dim drwProduto As DataRow
            Dim drwNfe As DataRow

            'Confere o grid de produto
            If grdViewProdutos.RowCount > 0 And grdViewNfe.RowCount > 0 Then

                drwProduto = grdViewProdutos.GetFocusedDataRow
                drwNfe = grdViewNfe.GetFocusedDataRow

                If IsNothing(drwProduto) = False And IsNothing(drwNfe) = False Then
                    'Seleciona o grupo e subgrupo
                    FormularioSolicitadoPadrao = "COMPRAS ENTRADA DE NOTA FISCAL ACERTO"
                    ' FormularioSolicitadoPadrao holds its value only while the modal dialog is
                    ' open and is emptied right after it returns.
                    frm_selecao_grupo_subgrupo.ShowDialog()
                    FormularioSolicitadoPadrao = ""

                    ' Both values are required, so a group chosen without a subgroup ends the
                    ' method silently.
                    If Ultilitarios.GrupoProduto <> "" And Ultilitarios.SubGrupoProduto <> "" Then
                        If MsgBox("Você confirma a alteração do grupo e subgrupo deste produto?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                            'Pega o id da loja de cadastro
                            NotaFiscal.IdLojaCadastro = Idloja
                            'Pega o produto
                            NotaFiscal.ProdutoNfe.CodigoProdutoInterno = drwProduto.Item("Cód.Int").ToString
                            'Pega o numero de controle
                            NotaFiscal.NumeroControle = drwNfe.Item("Nº Ctrl").ToString
                            'Passa o Grupo
                            NotaFiscal.ProdutoNfe.Grupo = Ultilitarios.GrupoProduto
                            'Passa o SubGrupo
                            NotaFiscal.ProdutoNfe.SubGrupo = Ultilitarios.SubGrupoProduto
                            'Altera os dados do produto
                            If NotaFiscal.AlteraDadosProdutoNFe(False) = True Then
                                'Atualiza o form
                                If txtCriterio.Text <> "" Then
                                    Call ConsultaNFe(False)
                                Else
                                    Call ConsultaNFe(True)
                                End If

                                'Limpa o grupo e subgrupo selecionado
                                Ultilitarios.GrupoProduto = ""
                                Ultilitarios.SubGrupoProduto = ""

                                'Informa que a alteração ok
                                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                            End If
                        End If
                    End If

                End If

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub VoltaTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks for a new emission date as free text and checks it with IsDate. It then shows the
    ''' invoice number and the typed text for confirmation and saves through AlteraDataEmissao. The
    ''' typed string itself, not a parsed Date, goes into IdentificacaoNFe.DataEmissao, so its
    ''' format is whatever the user typed and IsDate accepted under the current culture.
    ''' </summary>
    Private Sub EditarDataEmissao()
        Try
            Dim drwNfe As DataRow
            Dim strData As String

            If grdViewNfe.RowCount > 0 Then

                drwNfe = grdViewNfe.GetFocusedDataRow
                If IsNothing(drwNfe) = False Then
                    strData = InputBox("Informe a data de emissão!", "Alteração da Data")
                    ' Cancel or a blank answer leaves silently, without the invalid-date message.
                    If Trim(strData) = "" Then Exit Sub

                    If IsDate(strData) = False Then
                        MsgBox("Data de emissão inválida!", MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If

                    If MsgBox("Você deseja realmente alterar a data de emissão desta nota fiscal?" & vbCrLf & "Nº NFe: " & drwNfe.Item("Nº Nfe").ToString & vbCrLf & "Data de emissão: " & strData, vbDefaultButton2 + vbYesNo, "Gw") = vbYes Then
                        'Pega o id da loja de cadastro
                        NotaFiscal.IdLojaCadastro = Idloja
                        'Pega o numero de controle
                        NotaFiscal.NumeroControle = drwNfe.Item("Nº Ctrl").ToString()
                        'Passa a data
                        NotaFiscal.IdentificacaoNFe.DataEmissao = strData

                        ' A False result shows nothing here. Only True leads to the refresh, which
                        ' reuses the last query mode, and to the success message.
                        If NotaFiscal.AlteraDataEmissao() = True Then
                            If txtCriterio.Text <> "" Then
                                Call ConsultaNFe(False)
                            Else
                                Call ConsultaNFe(True)
                            End If
                            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                        End If

                    End If

                End If

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the master grid as a report. It switches on the print options and saves the current
    ''' layout to an XML file. It then hides ten columns and produces the report. Afterwards it
    ''' shows the columns again and reloads the saved layout. Nothing happens when the grid has no
    ''' rows.
    ''' </summary>
    Private Sub ImprimirNfe()
        Try

            If grdViewNfe.RowCount > 0 Then
                'Expande todos os grupos
                grdViewNfe.OptionsPrint.ExpandAllGroups = True
                'Imprime os detalhes dos grupos
                grdViewNfe.OptionsPrint.PrintDetails = True
                grdViewNfe.OptionsPrint.UsePrintStyles = True
                grdViewNfe.AppearancePrint.GroupFooter.BackColor = Color.White
                ' A new Font is built from the existing print font with only the style changed,
                ' because a System.Drawing.Font cannot have its style changed in place.
                grdViewNfe.AppearancePrint.GroupFooter.Font = New System.Drawing.Font(grdViewNfe.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                grdViewNfe.AppearancePrint.FooterPanel.Font = New System.Drawing.Font(grdViewNfe.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                grdViewNfe.AppearancePrint.FooterPanel.BackColor = Color.White
                'Salva o layout do grid
                grdViewNfe.SaveLayoutToXml(CodigoUsuarioAbertura & NumeroCaixa & ".xml")
                'Oculta campos que não deve ir pra impressão
                grdViewNfe.Columns("Razão").Visible = False
                ' These names must match the columns created in CriaEstruturaGrid, and the same
                ' ten are made visible again after printing.
                grdViewNfe.Columns("Cnpj").Visible = False
                grdViewNfe.Columns("Dta.Operação").Visible = False
                grdViewNfe.Columns("Operador").Visible = False
                grdViewNfe.Columns("Plano1").Visible = False
                grdViewNfe.Columns("Plano2").Visible = False
                grdViewNfe.Columns("Plano3").Visible = False
                grdViewNfe.Columns("Plano4").Visible = False
                grdViewNfe.Columns("Nº Pedido").Visible = False
                grdViewNfe.Columns("Chave NFe").Visible = False
                ' Refits the widths to the columns still visible, so the printed report uses the
                ' freed space.
                grdViewNfe.BestFitColumns()

                'imprime
                FormataImpressaoRelatorio(grdControlNfe, "Listagem Nota Fiscal", "Data Impressão:" & Date.Now, True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)

                'Restaura  o layout
                grdViewNfe.Columns("Razão").Visible = True
                grdViewNfe.Columns("Cnpj").Visible = True
                grdViewNfe.Columns("Dta.Operação").Visible = True
                grdViewNfe.Columns("Operador").Visible = True
                grdViewNfe.Columns("Plano1").Visible = True
                grdViewNfe.Columns("Plano2").Visible = True
                grdViewNfe.Columns("Plano3").Visible = True
                grdViewNfe.Columns("Plano4").Visible = True
                grdViewNfe.Columns("Nº Pedido").Visible = True
                grdViewNfe.Columns("Chave NFe").Visible = True
                ' Reloads the layout saved before the columns were hidden, which brings back the
                ' widths from before the print refit. The file name joins CodigoUsuarioAbertura
                ' and NumeroCaixa, so "5" and "2" give "52.xml", resolved against the current
                ' directory.
                grdViewNfe.RestoreLayoutFromXml(CodigoUsuarioAbertura & NumeroCaixa & ".xml")
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_compras_gestor_produto modally when both grids have rows, then reloads the detail
    ''' grids so its changes show at once. It is bound both to F2 in the products grid and to
    ''' btnCustoProduto.
    ''' </summary>
    Private Sub AlteraDadosProduto()
        Try
            If grdViewNfe.RowCount > 0 And grdViewProdutos.RowCount > 0 Then
                frm_compras_gestor_produto.ShowDialog()
                'Recarrega os itens da nfe
                Call CarregaProdutoNfe()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region

#Region "Evento"

    ''' <summary>
    ''' The order matters. Columns must exist before data is bound, the combo needs its items, and
    ''' NovoForm sets the default dates that the initial date query reads.
    ''' </summary>
    Private Sub frm_compras_gestor_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call CriaEstruturaGrid()
        Call DadosOpcaoCombo()
        Call NovoForm()
        Call ConsultaNFe(True)
    End Sub

    Private Sub btnConsultaData_Click(sender As Object, e As EventArgs) Handles btnConsultaData.Click
        Call ConsultaNFe(True)
    End Sub

    Private Sub btnConsultaCriterio_Click(sender As Object, e As EventArgs) Handles btnConsultaCriterio.Click
        Call ConsultaNFe(False)
    End Sub

    Private Sub grdControlNfe_Click(sender As Object, e As EventArgs) Handles grdControlNfe.Click
        Call CarregaProdutoNfe()
    End Sub

    ''' <summary>
    ''' KeyUp is used so that the grid has already moved its focus to the new row when the details
    ''' are read. Only the Up and Down arrows trigger it.
    ''' </summary>
    Private Sub grdControlNfe_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlNfe.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            Call CarregaProdutoNfe()
        End If
    End Sub

    ''' <summary>
    ''' Enter acts as Tab here, moving to the next control in tab order.
    ''' </summary>
    Private Sub dtpInicial_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpInicial.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Enter on the end date runs the date query directly, with no need to press the button.
    ''' </summary>
    Private Sub dtpFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFinal.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call ConsultaNFe(True)
        End If
    End Sub

    ''' <summary>
    ''' Enter acts as Tab, passing from the field combo on to the criterion box.
    ''' </summary>
    Private Sub cmbOpcaoProcura_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOpcaoProcura.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Enter in the criterion box runs the criterion query with the field currently shown in the
    ''' combo.
    ''' </summary>
    Private Sub txtCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterio.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call ConsultaNFe(False)
        End If
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNovo.ItemClick
        Call NovoForm()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExcluir.ItemClick
        Call ExcluirNfe()
    End Sub

    ''' <summary>
    ''' Delete asks to remove the focused invoice. F2 opens the cost-center change for the whole
    ''' invoice, which is AbrePlanoContaProduto with False.
    ''' </summary>
    Private Sub grdControlNfe_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlNfe.KeyDown
        'Exclui a nota fiscal
        If e.KeyCode = Keys.Delete Then
            Call ExcluirNfe()
        End If

        'Altera a conta de despesa
        If e.KeyCode = Keys.F2 Then
            Call AbrePlanoContaProduto(False)
        End If
    End Sub

    ''' <summary>
    ''' F2 in the products grid opens the product form rather than a plan selection.
    ''' </summary>
    Private Sub grdControlProdutos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyDown
        'Altera os dados do produto pelo grid de produto
        If e.KeyCode = Keys.F2 Then
            Call AlteraDadosProduto()
        End If
    End Sub

    ''' <summary>
    ''' Runs the same invoice-level cost-center change as F2 in the master grid.
    ''' </summary>
    Private Sub btnCustoFornecedor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCustoFornecedor.ItemClick
        Call AbrePlanoContaProduto(False)
    End Sub

    ''' <summary>
    ''' Runs the same product form as F2 in the products grid.
    ''' </summary>
    Private Sub btnCustoProduto_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCustoProduto.ItemClick
        Call AlteraDadosProduto()
    End Sub

    Private Sub btnGrupoSubGrupo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGrupoSubGrupo.ItemClick
        Call AlteraGrupoSubGrupoProduto()
    End Sub

    ''' <summary>
    ''' Escape closes the form, F3 resets it and F8 deletes the focused invoice. These are the same
    ''' actions as btnVoltar, btnNovo and btnExcluir.
    ''' </summary>
    Private Sub frm_compras_gestor_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Call VoltaTela()
        End If

        If e.KeyCode = Keys.F3 Then
            Call NovoForm()
        End If

        If e.KeyCode = Keys.F8 Then
            Call ExcluirNfe()
        End If
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        Call VoltaTela()
    End Sub

    Private Sub btnDataEmissao_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDataEmissao.ItemClick
        Call EditarDataEmissao()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimir.ItemClick
        Call ImprimirNfe()
    End Sub

#End Region

End Class
