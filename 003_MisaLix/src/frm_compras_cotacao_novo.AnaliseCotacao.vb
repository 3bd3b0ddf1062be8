' Handles edits to purchase quotation grids and runs the quotation analysis for the quotation
' number shown in lblNumeroCotacao. AlteraValoresInformadosNaGrid picks a branch from the edited
' column's caption. Each branch builds a fresh cls_compras_cotacao in the shared form field
' cotacao and tags it with a SetorAlteracao value. It then persists the change through
' AlteracaoValoresInformados and clears cotacao, after which some branches reload a dependent grid
' or summary. AnaliseCotacao reuses the same cotacao field to check for divided quantities, run
' AnaliseCotacaoProduto, rebuild the product grid and show the products tab.
Imports System.Data
Imports System.Data.OleDb
Imports System.ComponentModel
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports MisaLix.cls_compras_cotacao
Imports Newtonsoft.Json.Linq
Imports RestSharp

Partial Public Class frm_compras_cotacao_novo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saves one edited cell. drLinha is the edited row, valorCampo the new text, and subGrid is
    ''' passed to AlteracaoValoresInformados in most branches; when it is True, idLancamento is read
    ''' from the row. viewSub is read only by the "Qtd" branch, for its SourceRowHandle.
    ''' </summary>
    Public Sub AlteraValoresInformadosNaGrid(drLinha As DataRow, nomeColuna As String, valorCampo As String, subGrid As Boolean, Optional viewSub As GridView = Nothing)
        Try

            ' Every branch converts this label with CDbl, so a non-numeric quotation number skips
            ' all saving.
            If IsNumeric(lblNumeroCotacao.Text) = False Then Exit Sub

            ' Captions are matched exactly. Any caption not listed falls to Case Else, which
            ' treats the column as a supplier price column.
            Select Case nomeColuna
                ' Checkbox toggles are never persisted.
                Case "Check"
                    Exit Sub
                ' VB Case blocks do not fall through, so an edit to the computed pending quantity
                ' does nothing.
                Case "Qtd. Pendente"

                Case "Vencedor"
' Also reached by GoTo from the "Qtd. Compra" branch. valorCampo is split on "|" and the second
' part is the supplier code: "0|42" sets supplier 42, while text without "|" leaves
' CodigoFornecedor unset and still saves.
Vencedor:
                    Try
                        cotacao = New cls_compras_cotacao
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.VENCEDOR
                        cotacao.NumeroCotacao = CDbl(lblNumeroCotacao.Text)
                        cotacao.CodigoProduto = drLinha("Código").ToString
                        Dim fornNome() = Split(valorCampo, "|")
                        If fornNome.Length > 1 Then
                            cotacao.CodigoFornecedor = fornNome(1)
                        End If

                        ' Only sub-grid rows carry idLancamento, so the column is read only in
                        ' that case.
                        If subGrid <> False Then cotacao.IdLancamento = drLinha("idLancamento").ToString
                        cotacao.AlteracaoValoresInformados(subGrid)
                        cotacao = Nothing
                    Catch ex As Exception
                        cotacao = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                Case "Qtd"
                    Try
                        ' Quantity edited for one store under the supplier focused in the
                        ' separation grid; with no supplier row or no focused product, nothing is
                        ' saved.
                        If grdViewFornecedoresSeparacao.RowCount <= 0 Then Exit Sub 'Caso não houver nada na grid não será gravado

                        Dim drLinhaFornecedor As DataRow = grdViewFornecedoresSeparacao.GetFocusedDataRow

                        If IsNothing(drLinhaFornecedor) = True Then Exit Sub

                        If IsNothing(grdViewProdutosSeparacao.GetFocusedDataRow) Then Exit Sub

                        cotacao = New cls_compras_cotacao
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.QTD_FORNECEDOR_SEPARACAO
                        cotacao.IdLojaCadastro = Idloja
                        cotacao.NumeroCotacao = CDbl(lblNumeroCotacao.Text)
                        cotacao.CodigoProduto = drLinha("Código").ToString
                        cotacao.CodigoFornecedor = drLinhaFornecedor("codigo_fornecedor").ToString
                        cotacao.IdLojaSeparacao = drLinha("idLoja").ToString
                        cotacao.QtdProduto = valorCampo
                        ' The save must come first so that the following
                        ' ObtemQtdLancacaProdutoEmpresaSeparacao call on the same instance already
                        ' counts the new value. Qtd. Pendente is then Qtd. Compra minus that
                        ' total, e.g. 100 - 60 = 40, written to the parent row found via
                        ' viewSub.SourceRowHandle.
                        cotacao.AlteracaoValoresInformados(subGrid)

                        'faz o calculo de quanto pendente, ainda falta separar do produto 
                        grdViewProdutosSeparacao.SetRowCellValue(viewSub.SourceRowHandle, "Qtd. Pendente", CDbl(drLinha("Qtd. Compra").ToString) - cotacao.ObtemQtdLancacaProdutoEmpresaSeparacao(0, False, False, False))

                        cotacao = Nothing
                        ' Refreshes the per-supplier summary after the pending quantity has been
                        ' updated.
                        CarregaResumoFornecedor()
                    Catch ex As Exception
                        cotacao = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try

                ' Supplier-level fields, read from a row that carries codigo_fornecedor. This
                ' branch has no inner Try, so its errors reach the outer handler and
                ' GravaErroGeral instead of a message box.
                Case "dias_entrega", "forma_pagamento", "valor_minimo", "bonificada", "observacao_fornecedor", "contato", "email", "telefone"
                    ' Only these three fields are checked as numeric. bonificada then goes through
                    ' CBool, so "0" gives False and any other number gives True.
                    If (nomeColuna = "dias_entrega") Or (nomeColuna = "valor_minimo") Or (nomeColuna = "bonificada") Then
                        If IsNumeric(valorCampo) = False Then
                            MsgBox("Valor inválido!", MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End If
                    End If

                    cotacao = New cls_compras_cotacao
                    cotacao.IdLojaCadastro = Idloja
                    cotacao.NumeroCotacao = CDbl(lblNumeroCotacao.Text)
                    If nomeColuna = "dias_entrega" Then
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.DIAS_ENTREGA_FORNECEDOR
                        cotacao.DiasPagamento = valorCampo
                    ElseIf nomeColuna = "forma_pagamento" Then
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.FORMA_PAGAMENTO_FORNECEDOR
                        cotacao.FormaPagamento = valorCampo
                    ElseIf nomeColuna = "valor_minimo" Then
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.VALOR_MINIMO_FORNECEDOR
                        cotacao.ValorMinimoFornecedor = valorCampo
                    ElseIf nomeColuna = "bonificada" Then
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.NOTA_BONIFICADA
                        cotacao.NotaBonificada = CBool(valorCampo)
                    ElseIf nomeColuna = "contato" Then
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.CONTATO_FORNECEDOR
                        cotacao.UltimoContato = valorCampo
                    ElseIf nomeColuna = "email" Then
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.EMAIL_FORNECEDOR
                        cotacao.UltimoEmail = valorCampo
                    ElseIf nomeColuna = "telefone" Then
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.TELEFONE_FORNECEDOR
                        cotacao.TelefoneContato = valorCampo
                    Else 'OBSERVAÇÃO DO FORNECEDOR
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.OBSERVACAO_PEDIDO
                        cotacao.ObsPedido = valorCampo
                    End If
                    cotacao.CodigoFornecedor = drLinha("codigo_fornecedor")
                    cotacao.AlteracaoValoresInformados(subGrid)
                    cotacao = Nothing
                    ' Reloads the supplier list so the grid shows the values just saved.
                    CarregaFornecedoresCotacaoAberta()

                Case "Obs."
                    Try

                        cotacao = New cls_compras_cotacao
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.OBS_PRODUTO
                        cotacao.IdLojaCadastro = Idloja
                        cotacao.NumeroCotacao = CDbl(lblNumeroCotacao.Text)
                        cotacao.CodigoProduto = drLinha("Código").ToString
                        cotacao.ObservacaoProduto = valorCampo
                        ' A product observation is saved with False whatever subGrid is.
                        cotacao.AlteracaoValoresInformados(False)
                        cotacao = Nothing
                    Catch ex As Exception
                        cotacao = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                Case "Acréscimo"

                    Try
                        ' Surcharge and discount are tied to a single entry, so the row must have
                        ' idLancamento and "Código Fornecedor" columns.
                        If IsNumeric(valorCampo) <> True Then
                            MsgBox("Valor inválido!", MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End If

                        cotacao = New cls_compras_cotacao
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.ACRESCIMO
                        cotacao.IdLojaCadastro = Idloja
                        cotacao.NumeroCotacao = CDbl(lblNumeroCotacao.Text)
                        cotacao.CodigoProduto = drLinha("Código").ToString
                        cotacao.Acrescimo = valorCampo
                        cotacao.IdLancamento = drLinha("idLancamento").ToString
                        cotacao.CodigoFornecedor = drLinha("Código Fornecedor")
                        cotacao.AlteracaoValoresInformados(subGrid)
                        cotacao = Nothing
                    Catch ex As Exception
                        cotacao = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                Case "Desconto"

                    Try
                        If IsNumeric(valorCampo) <> True Then
                            MsgBox("Valor inválido!", MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End If

                        cotacao = New cls_compras_cotacao
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.DESCONTO
                        cotacao.IdLojaCadastro = Idloja
                        cotacao.NumeroCotacao = CDbl(lblNumeroCotacao.Text)
                        cotacao.CodigoProduto = drLinha("Código").ToString
                        cotacao.Desconto = valorCampo
                        cotacao.IdLancamento = drLinha("idLancamento").ToString
                        cotacao.CodigoFornecedor = drLinha("Código Fornecedor")
                        cotacao.AlteracaoValoresInformados(subGrid)
                        cotacao = Nothing
                    Catch ex As Exception
                        cotacao = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                Case "Qtd. Separação"
                    Try
                        If IsNumeric(valorCampo) <> True Then
                            MsgBox("Valor inválido!", MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End If

                        ' The store comes from the row focused in grdViewEmpresas, not from the
                        ' edited row; without a focused store nothing is saved.
                        Dim drLojas As DataRow = grdViewEmpresas.GetFocusedDataRow

                        If IsNothing(drLojas) Then MsgBox("Erro ao obter o código da empresa!", MsgBoxStyle.Critical, "Gw") : Exit Sub

                        cotacao = New cls_compras_cotacao
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.QTD_FORNECEDOR_SEPARACAO
                        cotacao.IdLojaCadastro = Idloja
                        cotacao.IdLojaSeparacao = drLojas("id").ToString
                        cotacao.NumeroCotacao = CDbl(lblNumeroCotacao.Text)
                        cotacao.CodigoProduto = drLinha("Código").ToString
                        cotacao.CodigoFornecedor = drLinha("Código Fornecedor").ToString
                        cotacao.QtdProduto = valorCampo
                        ' Saved before the pending quantity is recomputed, as in the "Qtd" branch.
                        ' Here the target is the focused row of grdViewProdutosSeparacao itself.
                        cotacao.AlteracaoValoresInformados(False)
                        'faz o calculo de quanto pendente, ainda falta separar do produto 
                        grdViewProdutosSeparacao.SetRowCellValue(grdViewProdutosSeparacao.FocusedRowHandle, "Qtd. Pendente", CDbl(drLinha("Qtd. Compra").ToString) - cotacao.ObtemQtdLancacaProdutoEmpresaSeparacao(0, False, False, False))

                        cotacao = Nothing
                        ' Refreshes the per-store summary so it matches the new separation
                        ' quantity.
                        CarregaResumoSeparaPorEmpresa()
                    Catch ex As Exception
                        cotacao = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try

                Case "Qtd. Compra"
                    Try
                        If IsNumeric(valorCampo) <> True Then
                            MsgBox("Valor inválido!", MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End If
                        ' On sub-grid rows, a saved quantity also sets or clears the winner. A
                        ' positive value builds "0|" plus the row's supplier code (5 on a row for
                        ' supplier 42 gives "0|42"), while zero or a negative value gives "0|0".
                        ' The code then jumps to Vencedor with the same drLinha and subGrid.
                        cotacao = New cls_compras_cotacao
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.QTD_COTACAO
                        cotacao.IdLojaCadastro = Idloja
                        cotacao.NumeroCotacao = CDbl(lblNumeroCotacao.Text)
                        cotacao.CodigoProduto = drLinha("Código").ToString
                        cotacao.QtdProduto = valorCampo
                        If subGrid <> False Then cotacao.IdLancamento = drLinha("idLancamento").ToString
                        cotacao.AlteracaoValoresInformados(subGrid)
                        cotacao = Nothing
                        If subGrid <> False Then
                            If CDbl(valorCampo) > 0 Then
                                valorCampo = "0|" & drLinha("Código Fornecedor")

                            Else
                                valorCampo = "0|0"

                            End If
                            GoTo Vencedor
                        End If
                    Catch ex As Exception
                        cotacao = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try

                ' Supplier price columns have captions of the form "label|supplierCode", and
                ' valorCampo is the unit price. Qtd. Compra is sent along, and a caption without
                ' "|" saves nothing.
                Case Else
                    Try
                        If IsNumeric(valorCampo) <> True Then
                            MsgBox("Valor inválido!", MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End If
                        cotacao = New cls_compras_cotacao
                        cotacao.IdLojaCadastro = Idloja
                        cotacao.NumeroCotacao = CDbl(lblNumeroCotacao.Text)
                        cotacao.CodigoProduto = drLinha("Código").ToString
                        cotacao.SetorAlteracao = SetorAlteracaoCotacao.VALOR_UNITARIO
                        cotacao.QtdProduto = drLinha("Qtd. Compra").ToString
                        cotacao.ValorUnitario = valorCampo
                        ' The supplier code comes from the column caption here, whereas the
                        ' Vencedor branch takes it from the cell value.
                        Dim fornNome() = Split(nomeColuna, "|")
                        If fornNome.Length > 1 Then
                            cotacao.CodigoFornecedor = fornNome(1)
                            cotacao.AlteracaoValoresInformados(False)
                        End If

                        cotacao = Nothing
                    Catch ex As Exception
                        cotacao = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
            End Select

        Catch ex As Exception

            ' Catches errors the inner handlers do not, such as those from the supplier-field
            ' branch, and records them through GravaErroGeral.
            GravaErroGeral(Err.Number, Err.Description, ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the quotation analysis for the given setorAnalise. btnAnalisePorProduto is disabled
    ''' while it runs and re-enabled on cancel, on success and in the inner catch.
    ''' </summary>
    Public Sub AnaliseCotacao(setorAnalise As SetorAnaliseCotacao)
        Try
            Try

                If IsNumeric(lblNumeroCotacao.Text) = False Then Exit Sub

                With Me
                    txtCodigoProduto.Select()
                End With

                btnAnalisePorProduto.Enabled = False

                cotacao = New cls_compras_cotacao
                cotacao.IdLojaCadastro = Idloja
                cotacao.NumeroCotacao = CDbl(lblNumeroCotacao.Text)

                ' The check runs before the analysis. DefaultButton2 makes No the default, so
                ' pressing Enter cancels and restores the button.
                If cotacao.ExisteLancamentoQtdDivida = True Then
                    If MsgBox("Existe produto(s) com quantidades dividas você confirma a análise da cotação, se caso confirmar os produtos serão zerados?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                        btnAnalisePorProduto.Enabled = True

                        cotacao = Nothing
                        Exit Sub
                    End If
                End If


                ' The analysis sector is set on the same instance that ran the check, so
                ' IdLojaCadastro and NumeroCotacao carry over.
                cotacao.SetorAnaliseProduto = setorAnalise

                ' After the analysis, the product grid structure is rebuilt and the products tab
                ' is selected to show the result.
                cotacao.AnaliseCotacaoProduto()
                cotacao = Nothing

                'carrera novamente as grides
                CriaEstruturaGridProdutosCotacao()

                btnAnalisePorProduto.Enabled = True

                With Me
                    tabControlCotacao.SelectedTabPage = tabCotacaoProdutos
                End With
            Catch ex As Exception
                ' Clearing the field and re-enabling the button here keeps the form usable after a
                ' failed analysis.
                cotacao = Nothing
                btnAnalisePorProduto.Enabled = True

                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            End Try
        Catch ex As Exception
            ' Reached only if the inner handler itself throws; it shows the message and nothing
            ' more.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub


End Class
