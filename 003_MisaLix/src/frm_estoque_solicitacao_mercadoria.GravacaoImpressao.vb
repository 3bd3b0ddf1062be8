' Handles saving, printing and listing merchandise requests from stock sectors on this form.
' Gravar validates the entry fields and merges the typed quantities with those already stored for
' the same product in an open request. It then saves through the shared
' EstoqueSolicitacaoMercadoria object and refreshes the form. Imprimir prints either the current
' request's product grid or the products of the past request focused in the list, depending on the
' selected tab. The two loaders fill the past-request grid and its product grid, and the product
' loader reads the focused row of the first grid, so the request list must be loaded before it.
' EstoqueSolicitacaoMercadoria works as a shared parameter holder: its properties are set right
' before each of its methods is called.
Imports DevExpress.XtraReports.UI
Imports System.Drawing
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Partial Public Class frm_estoque_solicitacao_mercadoria
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each validation failure shows a message and returns before anything is written to
    ''' EstoqueSolicitacaoMercadoria. The sector needs both a numeric code and a non-empty
    ''' description.
    ''' </summary>
    Private Sub Gravar()

        Try

            If IsNumeric(txtCodigoSetorEstoque.Text) = False Then
                MsgBox("Informe o setor do estoque. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtDescricaoEstoque.Focus()
                Exit Sub
            End If

            If txtDescricaoEstoque.Text = "" Then
                MsgBox("Informe o setor do estoque. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtDescricaoEstoque.Focus()
                Exit Sub
            End If

            If IsNumeric(txtCodigoProduto.Text) = False Then
                MsgBox("Informe o produto. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtCodigoProduto.Focus()
                Exit Sub
            End If

            ' Purchase and sale quantities are optional and are replaced by "0" when not numeric,
            ' so the later CDbl conversions cannot throw. The request quantity, by contrast, is
            ' mandatory.
            If IsNumeric(txtQtdCompra.Text) = False Then
                txtQtdCompra.Text = "0"
            End If

            If IsNumeric(txtQtdVenda.Text) = False Then
                txtQtdVenda.Text = "0"
            End If

            If IsNumeric(txtQuantidadeSolicitacao.Text) = False Then
                MsgBox("Necessário informar a quantidade,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtQtdCompra.Focus()
                Exit Sub
            End If

            If CDec(txtQuantidadeSolicitacao.Text) <= 0 Then
            End If

            Try
                'valida Qdts
                Dim QtdProduto As Double = 0
                Dim QtdProdutoVenda As Double = 0
                Dim QtdProdutoTotal As Double = 0

                ' This branch runs only when the request already has a number. The store, number
                ' and product are set before verificaQuantidadesProdutos, and its qtd, qtd_venda
                ' and total are then added to the typed values. For example, a stored qtd of 5
                ' plus a typed 3 sends 8.
                If IsNumeric(lblNumeroSolicitacao.Text) Then
                    EstoqueSolicitacaoMercadoria.IdLojaCadastro = idloja
                    EstoqueSolicitacaoMercadoria.NumeroSolicitacao = lblNumeroSolicitacao.Text
                    EstoqueSolicitacaoMercadoria.codigo_produto = txtCodigoProduto.Text
                    EstoqueSolicitacaoMercadoria.verificaQuantidadesProdutos()

                    QtdProduto = CDbl(EstoqueSolicitacaoMercadoria.qtd) + CDbl(txtQtdCompra.Text)
                    QtdProdutoVenda = CDbl(EstoqueSolicitacaoMercadoria.qtd_venda) + CDbl(txtQtdVenda.Text)
                    QtdProdutoTotal = CDbl(EstoqueSolicitacaoMercadoria.total) + CDbl(txtQuantidadeSolicitacao.Text)


                End If

                EstoqueSolicitacaoMercadoria.setor_estoque = txtDescricaoEstoque.Text
                EstoqueSolicitacaoMercadoria.codigo_produto = txtCodigoProduto.Text
                EstoqueSolicitacaoMercadoria.descricao_produto = lblDescricaoProduto.Text
                EstoqueSolicitacaoMercadoria.und = lblUnidadeCompra.Text
                ' When the merged sum is 0 the raw text is sent instead. For a new request
                ' QtdProduto stays 0, so a typed "3" is passed as "3". IIf evaluates both arms,
                ' but both are already computed values.
                EstoqueSolicitacaoMercadoria.qtd = IIf(QtdProduto = 0, txtQtdCompra.Text, QtdProduto)

                EstoqueSolicitacaoMercadoria.und_venda = lblUnidadeVenda.Text
                EstoqueSolicitacaoMercadoria.qtd_venda = IIf(QtdProdutoVenda = 0, txtQtdVenda.Text, QtdProdutoVenda)

                EstoqueSolicitacaoMercadoria.total = IIf(QtdProdutoTotal = 0, txtQuantidadeSolicitacao.Text, QtdProdutoTotal)

                ' Uses the date with the time part stripped, so every save on the same day carries
                ' the same base date.
                EstoqueSolicitacaoMercadoria.data_base = Date.Now.Date
                EstoqueSolicitacaoMercadoria.observacao = txtObservacao.Text
                ' The current number text goes in and the returned value replaces it. A later save
                ' of another line then takes the numeric branch above and merges into the same
                ' request.
                lblNumeroSolicitacao.Text = EstoqueSolicitacaoMercadoria.Gravar(lblNumeroSolicitacao.Text)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            ' This refresh runs only after a successful save. It reloads pending requests, clears
            ' the product fields and reloads the request's products.
            CarregaInformacoesSolicitacoesPendentes()

            LimpaCamposProduto()

            CarregaInformacoesProdutoSolicitacao()

            ' Locks the sector once the first line is saved, so every later line of the request
            ' uses the same sector.
            txtDescricaoEstoque.Enabled = False
            txtCodigoProduto.Focus()

        Catch ex As Exception
            ' Only failures outside the inner save block reach this handler, for example CDec on
            ' text that IsNumeric accepted.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Tab index 0 prints the request being built. Any other tab prints the products of the request
    ''' focused in the realized-requests list.
    ''' </summary>
    Private Sub Imprimir()

        Try

            If tabControlSolicitacao.SelectedTabPageIndex = 0 Then 'nova solicitacao

                ' When the grid has no rows, nothing is printed and no print options are changed.
                If grdViewProdutosSolicitacao.RowCount > 0 Then
                    '-- FORMATAÇÃO DO RELATORIO --'
                    grdViewProdutosSolicitacao.OptionsPrint.ExpandAllGroups = True
                    grdViewProdutosSolicitacao.OptionsPrint.PrintDetails = True
                    grdViewProdutosSolicitacao.OptionsPrint.UsePrintStyles = True
                    grdViewProdutosSolicitacao.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
                    grdViewProdutosSolicitacao.AppearancePrint.GroupFooter.Font = New Font(grdViewProdutosSolicitacao.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                    grdViewProdutosSolicitacao.AppearancePrint.FooterPanel.Font = New Font(grdViewProdutosSolicitacao.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                    grdViewProdutosSolicitacao.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
                    grdViewProdutosSolicitacao.OptionsPrint.PrintFooter = False
                    grdViewProdutosSolicitacao.OptionsPrint.ExpandAllDetails = True
                    grdViewProdutosSolicitacao.OptionsPrint.ExpandAllGroups = True
                    '- imprimi grid --'
                    FormataImpressaoRelatorio(grdControlProdutosSolicitacao, "Solicitação de Mercadoria.", "Data Solicitação: " & Date.Now & " Solicitação Nº " & lblNumeroSolicitacao.Text & vbNewLine & txtObservacao.Text, True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
                    ' Restores the on-screen view after printing by collapsing the details that
                    ' were expanded for the report. ClearGrouping also removes any grouping the
                    ' user had applied.
                    grdViewProdutosSolicitacao.OptionsPrint.ExpandAllDetails = False
                    grdViewProdutosSolicitacao.CollapseAllDetails()
                    grdViewProdutosSolicitacao.ClearGrouping()
                End If

            Else

                If grdViewProdutosSolicitacoesRealizadas.RowCount > 0 Then
                    ' The header values come from the focused row of the request list view, not
                    ' the product view. When no row is focused, nothing is printed.
                    Dim dr As DataRow = grdViewSolicitacoesRealizadas.GetFocusedDataRow()
                    If Not IsNothing(dr) Then
                        '-- FORMATAÇÃO DO RELATORIO --'
                        grdViewProdutosSolicitacoesRealizadas.OptionsPrint.ExpandAllGroups = True
                        grdViewProdutosSolicitacoesRealizadas.OptionsPrint.PrintDetails = True
                        grdViewProdutosSolicitacoesRealizadas.OptionsPrint.UsePrintStyles = True
                        grdViewProdutosSolicitacoesRealizadas.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
                        grdViewProdutosSolicitacoesRealizadas.AppearancePrint.GroupFooter.Font = New Font(grdViewProdutosSolicitacoesRealizadas.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                        grdViewProdutosSolicitacoesRealizadas.AppearancePrint.FooterPanel.Font = New Font(grdViewProdutosSolicitacoesRealizadas.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                        grdViewProdutosSolicitacoesRealizadas.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
                        grdViewProdutosSolicitacoesRealizadas.OptionsPrint.PrintFooter = False
                        grdViewProdutosSolicitacoesRealizadas.OptionsPrint.ExpandAllDetails = True
                        grdViewProdutosSolicitacoesRealizadas.OptionsPrint.ExpandAllGroups = True
                        '- imprimi grid --'
                        FormataImpressaoRelatorio(grdControlProdutosSolicitacoesRealizadas, "Solicitação de Mercadoria Realizada.", "Data Solicitação: " & dr.Item("Data Solicitação").ToString & " Solicitação Nº " & dr.Item("Nº Solicitação").ToString & "", True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
                        ' Same restore as the new-request branch: details are collapsed and
                        ' grouping is removed.
                        grdViewProdutosSolicitacoesRealizadas.OptionsPrint.ExpandAllDetails = False
                        grdViewProdutosSolicitacoesRealizadas.CollapseAllDetails()
                        grdViewProdutosSolicitacoesRealizadas.ClearGrouping()
                    End If
                End If

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The grid is emptied first, so it stays blank if the load throws. The store id must be set
    ''' before the call, because the shared object carries the parameters.
    ''' </summary>
    Public Sub CarregaListaSolicitacoesRealizadas()

        Try

            grdControlSolicitacoesRealizadas.DataSource = Nothing

            Try

                EstoqueSolicitacaoMercadoria.IdLojaCadastro = idloja
                grdControlSolicitacoesRealizadas.DataSource = EstoqueSolicitacaoMercadoria.CarregaListaSolicitacoesRealizadas()

            Catch ex As Exception
                ' Load errors are shown to the user and the method leaves without logging them.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Depends on the request list already being loaded. With no rows or no focused row, the
    ''' product grid keeps whatever it showed before, because it is cleared only after a row is
    ''' found.
    ''' </summary>
    Public Sub CarregaListaProdutosSolicitacoesRealizadas()

        Try

            If grdViewSolicitacoesRealizadas.RowCount > 0 Then
                Dim dr As DataRow = grdViewSolicitacoesRealizadas.GetFocusedDataRow()
                If Not IsNothing(dr) Then

                    grdControlProdutosSolicitacoesRealizadas.DataSource = Nothing

                    Try

                        EstoqueSolicitacaoMercadoria.IdLojaCadastro = idloja
                        ' The request number is read from the focused row's "Nº Solicitação"
                        ' column as text and passed with the store id.
                        EstoqueSolicitacaoMercadoria.NumeroSolicitacao = dr.Item("Nº Solicitação").ToString
                        grdControlProdutosSolicitacoesRealizadas.DataSource = EstoqueSolicitacaoMercadoria.CarregaListaProdutosSolicitacoesRealizadas()

                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                End If
            End If

        Catch ex As Exception
            ' Logs unexpected failures outside the inner load block, such as a missing column on
            ' the focused row.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

End Class
