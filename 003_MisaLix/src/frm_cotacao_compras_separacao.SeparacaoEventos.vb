' Event handlers and routines of a form that splits the authorized items of a purchase quotation
' among stores, using three grids: authorized quotation products, store requests and products
' already separated. Load fills the authorized grid first, then builds the request grid from that
' grid's data source, then fills the separated grid. Separation matches request rows to authorized
' rows by product code, caps each quantity at the pending amount, records it through the shared
' CotacaoCompraSeparacao object and reloads the grids. The routines share that object,
' vNumeroCotacao, Idloja and the "id|name" text of cboEmpresa.
Partial Public Class frm_cotacao_compras_separacao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Compares every request row with every authorized product row, and separates only where the
    ''' product codes match and the authorized row still has a pending quantity above zero. The form
    ''' is disabled and the progress panel is shown while this runs.
    ''' </summary>
    Private Sub RealizaSeparacaoItensSolicitacao()
        Try
            Dim vQtd As Double
            Dim vQtdPendente As Double
            Dim vPrevisao As String
            If grdViewProdutosCotacoesAutorizadas.RowCount > 0 And grdViewSolicitacoesCotacao.RowCount > 0 Then
                ' The flag is reset once per run, not per row, so after one capped row it stays
                ' True for the rest of the run.
                QuantidadeSolicitacaoMaiorCotacao = False
                prgPanelCarregaProdutosSolitacao.Visible = True
                Me.Enabled = False
                For i = 0 To grdViewSolicitacoesCotacao.RowCount - 1
                    For xi = 0 To grdViewProdutosCotacoesAutorizadas.RowCount - 1
                        If grdViewSolicitacoesCotacao.GetRowCellValue(i, "Código") = grdViewProdutosCotacoesAutorizadas.GetRowCellValue(xi, "Código") Then
                            If grdViewProdutosCotacoesAutorizadas.GetRowCellValue(xi, "Qtd. Pendente") > 0 Then
                                ' A zero or negative requested quantity stops the whole run, but
                                ' separations already saved for earlier rows in this run are kept.
                                vQtd = grdViewSolicitacoesCotacao.GetRowCellValue(i, "Qtd")
                                If vQtd <= 0 Then
                                    MsgBox("Quantidade inválida!", MsgBoxStyle.Critical, "Gw")
                                    txtQuantidadeProdutoLancamento.Focus()
                                    prgPanelCarregaProdutosSolitacao.Visible = False
                                    Me.Enabled = True
                                    Exit Sub
                                End If

                                vQtdPendente = grdViewProdutosCotacoesAutorizadas.GetRowCellValue(xi, "Qtd. Pendente")
                                ' Caps the separated amount at what is still pending, for example
                                ' a request of 10 against 6 pending separates 6 and sets the flag.
                                If vQtd > vQtdPendente Then
                                    QuantidadeSolicitacaoMaiorCotacao = True
                                    vQtd = vQtdPendente
                                End If

                                vPrevisao = ""

                                If grdViewProdutosCotacoesAutorizadas.RowCount > 0 Then
                                    ' Uses the row's forecast when it parses as a date, otherwise
                                    ' today's date; either way it is stored in vPrevisao as text.
                                    If IsDate(grdViewProdutosCotacoesAutorizadas.GetRowCellValue(xi, "Previsão")) Then
                                        vPrevisao = grdViewProdutosCotacoesAutorizadas.GetRowCellValue(xi, "Previsão")
                                    Else
                                        vPrevisao = Date.Now.Date
                                    End If
                                Else
                                    MsgBox("Não há produtos a serem lançados,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                    prgPanelCarregaProdutosSolitacao.Visible = False
                                    Me.Enabled = True
                                    Exit Sub
                                End If

                                ' The shared object's properties are assigned immediately before
                                ' the call because the grid loaders reuse the same object and
                                ' overwrite numero_cotacao and idloja.
                                Try
                                    CotacaoCompraSeparacao.numero_cotacao = vNumeroCotacao
                                    CotacaoCompraSeparacao.idloja_separada = grdViewSolicitacoesCotacao.GetRowCellValue(i, "Código Loja")
                                    CotacaoCompraSeparacao.codigo_produto = grdViewSolicitacoesCotacao.GetRowCellValue(i, "Código")
                                    CotacaoCompraSeparacao.previsao = vPrevisao
                                    CotacaoCompraSeparacao.und_compra = grdViewProdutosCotacoesAutorizadas.GetRowCellValue(xi, "Unid.")
                                    ' The second argument is the capped vQtd once the flag is set,
                                    ' otherwise the request row's own Qtd, which then equals vQtd.
                                    ' The selected store text and the observation are passed as
                                    ' well.
                                    CotacaoCompraSeparacao.SeparaProdutoLoja(vQtd,
                                                                          IIf(QuantidadeSolicitacaoMaiorCotacao, vQtd, grdViewSolicitacoesCotacao.GetRowCellValue(i, "Qtd")),
                                                                          cboEmpresa.Text,
                                                                          txtObservacaoCotacaoAutorizada.Text)
                                Catch ex As Exception
                                    ' A failed separation shows the error, restores the form and
                                    ' stops processing the remaining rows.
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                                    prgPanelCarregaProdutosSolitacao.Visible = False
                                    Me.Enabled = True
                                    Exit Sub
                                End Try
                                ' Reloading here means later matches in this run read the pending
                                ' quantities as they stand after this separation.
                                CarregaInformacoesGrdProdutosCotacoesAutorizadas()
                                CarregaInformacoesGrdProdutoSeparados()
                            End If
                        End If
                    Next
                Next
            End If
            ' Also reached when either grid is empty, in which case nothing is separated.
            Me.Enabled = True
            prgPanelCarregaProdutosSolitacao.Visible = False
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Ignores non-numeric codes. Otherwise it selects and focuses the first authorized row whose
    ''' code, compared as text, equals the given one.
    ''' </summary>
    Private Sub PosicionaPontoLista(ByVal CodigoProdutoLista As String)
        Try
            Dim vLinha As Integer
            If IsNumeric(CodigoProdutoLista) Then
                If grdViewProdutosCotacoesAutorizadas.RowCount > 0 Then
                    For vLinha = 0 To grdViewProdutosCotacoesAutorizadas.RowCount - 1
                        If grdViewProdutosCotacoesAutorizadas.GetRowCellValue(vLinha, "Código").ToString = CodigoProdutoLista Then
                            grdViewProdutosCotacoesAutorizadas.SelectRow(vLinha)
                            grdViewProdutosCotacoesAutorizadas.FocusedRowHandle = vLinha
                            Exit Sub
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the observation text for the store whose id is the part of cboEmpresa's text before
    ''' the first "|".
    ''' </summary>
    Public Sub gravaObservacao()
        Try
            Dim vVetor() As String
            vVetor = Split(cboEmpresa.Text, "|")
            If vVetor.Length > 0 Then
                CotacaoCompraSeparacao.observacao = txtObservacaoCotacaoAutorizada.Text
                CotacaoCompraSeparacao.AlteraObservacaoSeparacaoLoja(vVetor(0))
            Else
                MsgBox("Alteração da observação não foi realizada, loja não encontrada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Try
            Voltar()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The form is disabled before the confirmation prompt. Answering No re-enables it, while Yes
    ''' calls FinalizaPedidoSeparado with the form still disabled.
    ''' </summary>
    Private Sub btnGerarPedido_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerarPedido.ItemClick
        Try
            Me.Enabled = False
            If MsgBox("Você confirma a geração deste pedido(separado) ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                Me.Enabled = True
                Exit Sub
            End If
            FinalizaPedidoSeparado()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' F5 finalizes the separated order without the confirmation prompt used by the toolbar button,
    ''' and Escape calls Voltar.
    ''' </summary>
    Private Sub frm_cotacao_compras_separacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F5 Then
                FinalizaPedidoSeparado()
            End If

            If e.KeyCode = Keys.Escape Then
                Voltar()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Clears the grid first, so a failed load leaves it empty. The request list is built from the
    ''' authorized products grid's current data source, so that grid must already be loaded.
    ''' </summary>
    Private Sub CarregaInformacoesGrdSolicitacoesCotacao(vIdLoja As Double)
        Try
            grdControlSolicitacoesCotacao.DataSource = Nothing
            Try
                CotacaoCompraSeparacao.idloja = vIdLoja
                CotacaoCompraSeparacao.numero_cotacao = vNumeroCotacao
                grdControlSolicitacoesCotacao.DataSource = CotacaoCompraSeparacao.CarregaListaSolicitacoesCotacao(grdControlProdutosCotacoesAutorizadas.DataSource)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            ' Automatic column width is turned off so the widths from BestFitColumns are kept.
            grdViewSolicitacoesCotacao.OptionsView.ColumnAutoWidth = False
            grdViewSolicitacoesCotacao.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Loads for the form's Idloja and vNumeroCotacao, not for the store selected in cboEmpresa.
    ''' </summary>
    Private Sub CarregaInformacoesGrdProdutosCotacoesAutorizadas()
        Try
            grdControlProdutosCotacoesAutorizadas.DataSource = Nothing
            Try
                CotacaoCompraSeparacao.idloja = Idloja
                CotacaoCompraSeparacao.numero_cotacao = vNumeroCotacao
                grdControlProdutosCotacoesAutorizadas.DataSource = CotacaoCompraSeparacao.CarregaListaProdutoCotacoesAutorizadas()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            grdViewProdutosCotacoesAutorizadas.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub frm_cotacao_compras_separacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Order matters here: the quotation number must be set before the authorized grid
            ' loads, and the request grid depends on the authorized grid's data.
            CriaEstruturaGrid()
            LimpaCampos()
            grdControlProdutosCotacoesAutorizadas.DataSource = Nothing
            grdControlSolicitacoesCotacao.DataSource = Nothing
            grdControlProdutosSeparados.DataSource = Nothing
            ' The quotation number comes from a global value rather than from this form.
            vNumeroCotacao = gFrmCotacaoCompraNumeroCotacao


            ' Starts with the observation currently shown on frm_cotacao_compras.
            txtObservacaoCotacaoAutorizada.Text = frm_cotacao_compras.txtObservacaoCotacaoAutorizada.Text
            CarregaInformacoesGrdProdutosCotacoesAutorizadas()
            CarregaInformacoesGrdSolicitacoesCotacao(Idloja)
            CarregaEmpresaCombo(cboEmpresa)
            ' Builds the "id|name" text that gravaObservacao and the product-code check split on
            ' "|".
            cboEmpresa.Text = Idloja & "|" & NomeFantasia

            CarregaInformacoesGrdProdutoSeparados()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Delete on the separated grid asks for confirmation and then removes the focused row
    ''' by its "Id" column; it does nothing when the grid is empty or no data row is focused.
    ''' </summary>
    Private Sub grdControlProdutosSeparados_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutosSeparados.KeyUp
        Try
            Dim drw As DataRow
            If e.KeyCode = Keys.Delete Then
                If grdViewProdutosSeparados.RowCount <= 0 Then Exit Sub
                drw = grdViewProdutosSeparados.GetFocusedDataRow
                If IsNothing(drw) = True Then Exit Sub

                If MsgBox("Deseja realmente excluir esse produto?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    ExcluirProdutoSeparacao(drw("Id"))
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Any change of store reloads the separated products grid.
    ''' </summary>
    Private Sub cboEmpresa_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboEmpresa.SelectedValueChanged
        Try
            CarregaInformacoesGrdProdutoSeparados()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Decides on focus whether the current unit allows fractions, which controls which characters
    ''' the quantity box accepts.
    ''' </summary>
    Private Sub txtQuantidadeProdutoLancamento_GotFocus(sender As Object, e As EventArgs) Handles txtQuantidadeProdutoLancamento.GotFocus
        Try
            If ProdutoEFracionado(txtUnidadeProdutoLancamento.Text) = False Then
                ProdutoFracionado = False
            Else
                ProdutoFracionado = True
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the authorized grid loads the clicked product into the entry fields.
    ''' </summary>
    Private Sub grdControlProdutosCotacoesAutorizadas_Click(sender As Object, e As EventArgs) Handles grdControlProdutosCotacoesAutorizadas.Click
        Try
            CarregaProdutoPedidoAutorizado()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


    Private Sub btnGravaSeparacao_Click(sender As Object, e As EventArgs) Handles btnGravaSeparacao.Click
        GravaSeparado()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Try
            ImprimirSolicitacao()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The character is replaced by what SomenteNumeros returns for it.
    ''' </summary>
    Private Sub txtCodigoProdutoLancamento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProdutoLancamento.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Without fractions only digits pass; with fractions the key is checked as monetary-style
    ''' input against the box's current text.
    ''' </summary>
    Private Sub txtQuantidadeProdutoLancamento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQuantidadeProdutoLancamento.KeyPress
        Try
            If ProdutoFracionado = False Then
                e.KeyChar = SomenteNumeros(e)
            Else
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQuantidadeProdutoLancamento.Text)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Enter saves the entry, as the save button does.
    ''' </summary>
    Private Sub txtQuantidadeProdutoLancamento_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQuantidadeProdutoLancamento.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then GravaSeparado()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Exit Sub
        End Try
    End Sub

    Private Sub btnRealizaSeparacaoItensSolicitacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRealizaSeparacaoItensSolicitacao.ItemClick
        RealizaSeparacaoItensSolicitacao()
    End Sub

    ''' <summary>
    ''' The observation is saved every time the box loses focus.
    ''' </summary>
    Private Sub txtObservacaoCotacaoAutorizada_LostFocus(sender As Object, e As EventArgs) Handles txtObservacaoCotacaoAutorizada.LostFocus
        gravaObservacao()
    End Sub

    ''' <summary>
    ''' Checks that the typed code exists for the store selected in cboEmpresa; non-numeric text is
    ''' ignored. The store id is the first column of the first LojasEmpresa row whose id matches.
    ''' With no matching row, indexing the empty result throws and the error goes to GravaErroGeral.
    ''' </summary>
    Private Sub txtCodigoProdutoLancamento_LostFocus(sender As Object, e As EventArgs) Handles txtCodigoProdutoLancamento.LostFocus
        Try
            Dim Vetor() As String
            Dim vLojaEmpresa As DataRow()
            If IsNumeric(txtCodigoProdutoLancamento.Text) Then
                Vetor = Split(cboEmpresa.Text, "|")
                If Vetor.Length > 0 Then
                    ' Single quotes are doubled so the id stays inside the filter's quoted
                    ' literal.
                    vLojaEmpresa = LojasEmpresa.Select("id = '" & Replace(Vetor(0), "'", "''") & "'")
                    produtoVenda.IdLojaCadastro = vLojaEmpresa(0).ItemArray(0)
                    produtoVenda.CodigoProduto = txtCodigoProdutoLancamento.Text
                    ' An unknown product sends focus back to the store combo; a known one is
                    ' looked up among the authorized products.
                    If produtoVenda.ExisteProduto = False Then
                        MsgBox("Esse produto não esta cadastrado nessa loja.", MsgBoxStyle.Critical, "Gw")
                        cboEmpresa.Focus()
                        Exit Sub
                    Else
                        PesquisaProdutoCotacaoAutorizada()
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
