' Manages goods requests for a stock sector on this form: it lists pending requests and their
' products, loads a chosen request into the editing tab, looks up a product's current stock, and
' finalizes or deletes requests and their product lines. The number in lblNumeroSolicitacao.Text
' is the shared key; before each call, EstoqueSolicitacaoMercadoria gets the store id and often
' that number. Most routines use two Try levels. Failures in data calls show a message box and
' leave the routine. Other errors reach the outer catch and are logged through
' MdErroGeral.GravaErroGeral.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports MySql.Data.MySqlClient

Partial Public Class frm_estoque_solicitacao_mercadoria
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub FinalizaSolicitacao()
        Try
            ' Without a numeric request number there is nothing to finalize, so the form is reset
            ' through Novo and re-enabled.
            If IsNumeric(lblNumeroSolicitacao.Text) = False Then
                MsgBox("Informe uma solicitação para ser finalizada. Operação Cancelada.", vbCritical, "Gw")
                Novo()
                Enabled = True
                Exit Sub
            End If

            ' This check runs before the form is disabled, so it can exit without restoring
            ' Enabled.
            If grdViewProdutosSolicitacao.RowCount <= 0 Then
                MsgBox("Não existe nenhum produto lançado,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If

            ' The form stays disabled while the database checks and finalization run, and each
            ' early exit below sets Enabled back to True itself.
            Enabled = False

            Dim dtDadosSolicitacao As New DataTable
            ' Declared here so the Catch clauses below can reuse this variable with "Catch ex"
            ' instead of declaring a new one.
            Dim ex As Exception


            Try

                With EstoqueSolicitacaoMercadoria
                    .IdLojaCadastro = Idloja
                    .NumeroSolicitacao = lblNumeroSolicitacao.Text
                    dtDadosSolicitacao = .CarregaInformacoesGridProduto
                    ' A True result means at least one product line has no quantity, so
                    ' finalization stops before the already-finalized check.
                    If .VerificaQtdPendente Then
                        Enabled = True
                        MsgBox("Existe produto(s) sem a quantidade,operação cancelada!", vbCritical, "Gw")
                        Exit Sub
                    End If
                End With
            Catch ex
                Enabled = True
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try


            ' A non-empty result from CarregaInformacoesGridProduto is treated as proof that the
            ' request was already finalized, so the form resets and the pending list reloads to
            ' drop it.
            If dtDadosSolicitacao.Rows.Count > 0 Then
                Enabled = True
                MsgBox("Esta solicitação de mercadoria já foi finalizada.", vbCritical, "Gw")
                Novo()
                CarregaInformacoesSolicitacoesPendentes()
                Exit Sub
            End If

            ' vbDefaultButton2 makes No the default button, so pressing Enter does not finalize by
            ' accident.
            If MsgBox("Você confirma a finalização da Solicitação Nº : " & lblNumeroSolicitacao.Text & " ?", vbQuestion + vbDefaultButton2 + vbYesNo, "Gw") = vbYes Then


                Try

                    With EstoqueSolicitacaoMercadoria
                        .IdLojaCadastro = Idloja
                        .NumeroSolicitacao = lblNumeroSolicitacao.Text
                        .FinalizaSolicitacao()
                    End With

                Catch ex
                    Enabled = True
                    MsgBox(ex.Message, vbCritical, "Gw")
                    Exit Sub
                End Try

                Enabled = True

                ' Printing runs before Novo and the list reload, while the finalized request's
                ' number is still on the form.
                Imprimir()


                Novo()
                CarregaInformacoesSolicitacoesPendentes()
                MsgBox("Operação Realizada com Sucesso.", vbInformation, "Gw")
            End If

            ' Reached when the user answers No, so the form is re-enabled on that path too.
            Enabled = True
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub ExcluirSolicitacao()
        Try

            ' Two guards stop deletion: a non-numeric number, and a numeric zero such as "0",
            ' which VB compares to 0 by converting the text.
            If Not IsNumeric(lblNumeroSolicitacao.Text) Then
                MsgBox("Necessário Selecionar uma solicitação para exclusão", vbCritical, "Gw")
                tabControlSolicitacao.SelectedTabPage = aba_Solicitacao
                txtDescricaoEstoque.Focus()
                Exit Sub
            End If
            If lblNumeroSolicitacao.Text = 0 Then
                MsgBox("Necessário Selecionar uma solicitação para exclusão", vbCritical, "Gw")
                tabControlSolicitacao.SelectedTabPage = aba_Solicitacao
                txtDescricaoEstoque.Focus()
                Exit Sub
            End If

            If MsgBox("Deseja realmente excluir a solicitação Nº : '" & lblNumeroSolicitacao.Text & "' ?", vbQuestion + vbDefaultButton2 + vbYesNo, "Gw") = vbYes Then

                Try
                    ' The request is deleted by the number in the label. On failure the message is
                    ' shown and the form is not reset.
                    EstoqueSolicitacaoMercadoria.ExcluirSolicitacao(lblNumeroSolicitacao.Text)
                Catch ex As Exception
                    MsgBox(ex.Message, vbCritical, "Gw")
                    Exit Sub
                End Try

                Novo()

            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub ExcluirProdutoSolicitacao()
        Try
            If grdViewProdutosSolicitacao.RowCount > 0 Then

                Dim rowProduto As DataRow
                rowProduto = grdViewProdutosSolicitacao.GetFocusedDataRow
                If Not IsNothing(rowProduto) Then
                    ' The Id text is converted to Double through VB's implicit conversion. A
                    ' non-numeric Id would throw into the outer catch and be logged.
                    Dim idSolicitacaoProduto As Double = rowProduto("Id").ToString
                    If MsgBox("Deseja realmente excluir o produto ?", vbQuestion + vbDefaultButton2 + vbYesNo, "Gw") = vbYes Then
                        Try
                            EstoqueSolicitacaoMercadoria.ExcluirProduto(idSolicitacaoProduto)
                        Catch ex As Exception
                            MsgBox(ex.Message, vbCritical, "Gw")
                            Exit Sub
                        End Try

                        ' Clears the product entry fields and then reloads the grid, so the
                        ' deleted line disappears and no stale values stay in the editors.
                        LimpaCamposProduto()

                        CarregaInformacoesProdutoSolicitacao()
                    End If
                End If
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub Voltar()
        Try


            ' Because And binds tighter than Or, this is true whenever either the request number
            ' or the product code is numeric. In that case exit needs confirmation; otherwise the
            ' form closes at once.
            If (IsNumeric(lblNumeroSolicitacao.Text) Or IsNumeric(txtCodigoProduto.Text) Or IsNumeric(lblNumeroSolicitacao.Text) And IsNumeric(txtCodigoProduto.Text)) Then
                If MsgBox("Deseja realmente sair deste formulário ?", vbQuestion + vbYesNo, "Gw") = vbYes Then Close()

            Else
                Close()
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    Private Sub CarregaInformacoesSolicitacoesPendentes()
        Try

            ' The grid is emptied first, so a failed load leaves it blank instead of showing an
            ' old list.
            grdControlSolicitacoesPendentes.DataSource = Nothing
            Try

                grdControlSolicitacoesPendentes.DataSource = EstoqueSolicitacaoMercadoria.CarregaListaSolicitacoesPendentes
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try


        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    Private Sub CarregaInformacoesProdutosSolicitacaoPendente()
        Try
            Dim rowProduto As DataRow
            If grdViewSolicitacoesPendentes.RowCount > 0 Then

                rowProduto = grdViewSolicitacoesPendentes.GetFocusedDataRow
                If Not IsNothing(rowProduto) Then
                    ' The request number is read from the grid column captioned "Nº de
                    ' Solicitação" and converted to Double from its text.
                    Dim numeroSolicitacao As Double = rowProduto("Nº de Solicitação").ToString
                    grdControlProdutosSolicitacaoPendente.DataSource = Nothing

                    Try
                        ' The store id is set before the call, so the product query is scoped to
                        ' the current store.
                        EstoqueSolicitacaoMercadoria.IdLojaCadastro = Idloja
                        grdControlProdutosSolicitacaoPendente.DataSource = EstoqueSolicitacaoMercadoria.CarrageListaProdutoSolicitacaoPendentes(numeroSolicitacao)
                    Catch ex As Exception
                        MsgBox(ex.Message, vbCritical, "Gw")
                        Exit Sub
                    End Try

                End If
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CarregaInformacoesProdutoSolicitacao()
        Try
            grdControlProdutosSolicitacao.DataSource = Nothing
            Try
                EstoqueSolicitacaoMercadoria.IdLojaCadastro = Idloja
                ' Loads the lines of the request whose number is in the label, then groups them
                ' and fits the columns to the new data.
                grdControlProdutosSolicitacao.DataSource = EstoqueSolicitacaoMercadoria.CarregaListaProdutoSolicitacao(lblNumeroSolicitacao.Text)
                AgrupamentoLista()
                grdViewProdutosSolicitacao.BestFitColumns()
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CarregaInformacoesFormSolicitacao()
        Try
            If grdViewSolicitacoesPendentes.RowCount > 0 Then

                Try
                    Dim rowSolicitacao As DataRow
                    rowSolicitacao = grdViewSolicitacoesPendentes.GetFocusedDataRow
                    If Not IsNothing(rowSolicitacao) Then
                        Dim numeroSolicitacao As Double = rowSolicitacao("Nº de Solicitação").ToString
                        Dim dtDadosSolicitacao As New DataTable

                        Try
                            EstoqueSolicitacaoMercadoria.IdLojaCadastro = Idloja
                            dtDadosSolicitacao = EstoqueSolicitacaoMercadoria.CarregaListaSolicitacao(numeroSolicitacao)
                        Catch ex As Exception
                            MsgBox(ex.Message, vbCritical, "Gw")
                            Exit Sub
                        End Try

                        ' Rows(0) assumes the query returned the request. An empty table throws
                        ' here, and the inner catch shows the message.
                        lblNumeroSolicitacao.Text = dtDadosSolicitacao.Rows(0)("numero_solicitacao")

                        SetorEstoque.idLojaCadastro = Idloja
                        ' The sector's code comes from its description stored on the request, and
                        ' the lookup fills SetorEstoque.codigoSetorEstoque.
                        SetorEstoque.CarregaSetorEstoqueDescricao(dtDadosSolicitacao.Rows(0)("setor_estoque"))

                        txtCodigoSetorEstoque.Text = SetorEstoque.codigoSetorEstoque

                        txtDescricaoEstoque.Text = dtDadosSolicitacao.Rows(0)("setor_estoque")
                        txtObservacao.Text = dtDadosSolicitacao.Rows(0)("observacao")

                        ' Repeats the sector lookup through the description textbox, relying on
                        ' idLojaCadastro set a few lines above.
                        CarregaSetorEstoque()


                        CarregaInformacoesProdutoSolicitacao()
                        ' While an existing request is loaded, its sector is locked; LimpaCampos
                        ' enables it again.
                        txtDescricaoEstoque.Enabled = False
                        tabControlSolicitacao.SelectedTabPage = aba_Solicitacao
                        txtCodigoProduto.Focus()
                    Else
                        ' A focused row that yields no DataRow resets the form rather than leaving
                        ' old data in it.
                        Novo()
                    End If


                Catch ex As Exception
                    MsgBox(ex.Message, vbCritical, "Gw")
                    Exit Sub
                End Try



            End If


        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub PesquisaProduto()
        Try

            ' A sector is required because the stock quantity below is read per sector through
            ' Historico.Produto.SetorEstoque.
            If txtDescricaoEstoque.Text = "" Then
                MsgBox("Selecione o setor do estoque!", vbCritical, "Gw")
                txtDescricaoEstoque.Focus()
                Exit Sub
            End If
            Dim table As DataTable = New DataTable()
            Dim tableProducao As DataTable = New DataTable()
            Dim dtRetorno As DataTable = New DataTable()


            Try
                Produto.IdLojaCadastro = Idloja
                ' The second argument is True, and PesquisaProduto takes the typed code. Only the
                ' first returned row is used below.
                table = Produto.PesquisaProduto(txtCodigoProduto.Text, True)
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try
            If table.Rows.Count > 0 Then

                Try
                    fichaTecnica.idLojaCadastro = Idloja
                    dtRetorno = fichaTecnica.PesquisaFichaTecnica(txtCodigoProduto.Text)
                Catch ex As Exception
                    MsgBox(ex.Message, vbCritical, "Gw")
                    Exit Sub
                End Try

                ' The product is accepted when it has no technical sheet or its producao column
                ' equals 1. Otherwise the product fields are cleared. Both sides of Or are
                ' evaluated.
                If dtRetorno.Rows.Count = 0 Or table.Rows(0)("producao") = 1 Then
                    txtCodigoProduto.Text = table.Rows(0)("codigo")
                    lblDescricaoProduto.Text = table.Rows(0)("descricao")

                    Try
                        Historico.Produto.IdLojaCadastro = Idloja
                        Historico.Produto.CodigoProduto = txtCodigoProduto.Text
                        Historico.Produto.SetorEstoque = txtDescricaoEstoque.Text
                        ' Stock is queried for today's date, with the time part dropped by .Date.
                        Historico.Data.DataEstoque = DateTime.Now.Date
                    Catch ex As Exception
                        MsgBox(ex.Message, vbCritical, "Gw")
                        Exit Sub
                    End Try

                    ' When ObterQuantidadeProduto returns True, the stock label shows
                    ' Historico.Produto.QtdUndVenda. When it returns False, the same unit fields
                    ' are filled but the stock shows "0,000".
                    If Historico.ObterQuantidadeProduto(True) Then

                        ' fator_conversao is shown with three decimals through
                        ' FormataMoedaBrasil3CasasDecimais, as are the stock quantities.
                        lblFatorProduto.Text = FormataMoedaBrasil3CasasDecimais(table.Rows(0)("fator_conversao"))
                        lblUnidadeCompra.Text = table.Rows(0)("Und_Compra")
                        lblUnidadeVenda.Text = table.Rows(0)("Und_Venda")
                        lblQuantidadeEstoqueAtual.Text = FormataMoedaBrasil3CasasDecimais(Historico.Produto.QtdUndVenda)
                    Else
                        lblFatorProduto.Text = FormataMoedaBrasil3CasasDecimais(table.Rows(0)("fator_conversao"))
                        lblUnidadeCompra.Text = table.Rows(0)("Und_Compra")
                        lblUnidadeVenda.Text = table.Rows(0)("Und_Venda")
                        lblQuantidadeEstoqueAtual.Text = "0,000"
                    End If
                Else


                    LimpaCamposProduto()

                End If


            End If
            ' Drops the local table references once the labels have been filled.
            table = Nothing
            tableProducao = Nothing
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub CarregaLinhaSelecionada()
        Try
            If grdViewProdutosSolicitacao.RowCount > 0 Then

                Dim rowProduto As DataRow
                rowProduto = grdViewProdutosSolicitacao.GetFocusedDataRow
                If Not IsNothing(rowProduto) Then
                    ' The editors are filled from the grid row's captioned columns, such as
                    ' "Código", "Qtd. Compra" and "Total".
                    txtCodigoProduto.Text = rowProduto("Código").ToString
                    txtQtdCompra.Text = FormataMoedaBrasil3CasasDecimais(rowProduto("Qtd. Compra").ToString)
                    lblUnidadeCompra.Text = FormataMoedaBrasil3CasasDecimais(rowProduto("Unid. Compra").ToString)
                    txtQtdVenda.Text = FormataMoedaBrasil3CasasDecimais(rowProduto("Qtd. Venda").ToString)
                    lblUnidadeVenda.Text = FormataMoedaBrasil3CasasDecimais(rowProduto("Unid. Venda").ToString)
                    txtQuantidadeSolicitacao.Text = FormataMoedaBrasil3CasasDecimais(rowProduto("Total").ToString)

                    ' PesquisaProduto then fills the description, factor and stock and overwrites
                    ' the unit labels. If that product has a technical sheet and producao is not
                    ' 1, it clears the quantities just loaded.
                    PesquisaProduto()

                End If
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub LimpaCampos()
        Try
            ' The sector editor is enabled again because CarregaInformacoesFormSolicitacao
            ' disables it for a loaded request.
            txtDescricaoEstoque.Enabled = True

            ' Clears the request header fields and some product quantities. The product code,
            ' description and stock labels are cleared only by LimpaCamposProduto.
            txtTituloFavorito.Text = ""
            lblNumeroSolicitacao.Text = ""
            txtCodigoSetorEstoque.Text = ""
            txtDescricaoEstoque.Text = ""

            txtQtdCompra.Text = ""
            txtQtdVenda.Text = ""

            lblUnidadeCompra.Text = ""
            lblUnidadeVenda.Text = ""

            txtObservacao.Text = ""
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub LimpaCamposProduto()
        Try


            ' Clears every product entry field, including the computed stock and factor labels, so
            ' nothing from the previous product remains.
            txtCodigoProduto.Text = ""
            lblDescricaoProduto.Text = ""
            txtQtdCompra.Text = ""
            txtQtdVenda.Text = ""

            lblUnidadeCompra.Text = ""
            lblUnidadeVenda.Text = ""
            lblFatorProduto.Text = ""
            lblQuantidadeEstoqueAtual.Text = ""
            txtQuantidadeSolicitacao.Text = ""
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub CarregaSetorEstoque()

        Try

            Try
                ' Resolves the sector code from the description currently in the textbox. This
                ' routine does not set SetorEstoque.idLojaCadastro, so it uses whatever value was
                ' set earlier.
                SetorEstoque.CarregaSetorEstoqueDescricao(txtDescricaoEstoque.Text)
                txtCodigoSetorEstoque.Text = SetorEstoque.codigoSetorEstoque
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try


        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
