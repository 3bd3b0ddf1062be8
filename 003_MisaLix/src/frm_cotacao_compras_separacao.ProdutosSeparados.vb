Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The separation screen's routines its code calls: the grids' columns, the product chosen for
''' separation, the quantity a store takes of it, the store's separated list and its removal, the
''' printout and leaving.
''' </summary>
Partial Public Class frm_cotacao_compras_separacao

    Private Sub CriaEstruturaGrid()
        Try
            Dim autorizados() As String = {"Id", "Código", "Descrição", "Qtd. Cotada", "Unid.", "V. Unitario", "Total", "Qtd. Pendente", "Fornecedor", "Previsão", "Setor Estoque"}
            For i As Integer = 0 To autorizados.Length - 1
                Dim formato As String = ""
                If autorizados(i) = "V. Unitario" Or autorizados(i) = "Total" Then formato = "{0:c2}"
                If autorizados(i).StartsWith("Qtd.") Then formato = "{0:n3}"
                CriaColunaGridGeral(grdViewProdutosCotacoesAutorizadas, grdControlProdutosCotacoesAutorizadas, i = 0, autorizados(i), IIf(formato = "", DevExpress.Utils.FormatType.None, DevExpress.Utils.FormatType.Numeric), False, True, formato, autorizados(i) = "Total", autorizados(i) <> "Id")
            Next
            Dim solicitacoes() As String = {"Nº da Solicitação", "Código", "Descrição", "Qtd", "Unid.", "Requisitante", "Data", "Código Loja", "Loja", "Setor de Estoque", "Observação"}
            For i As Integer = 0 To solicitacoes.Length - 1
                CriaColunaGridGeral(grdViewSolicitacoesCotacao, grdControlSolicitacoesCotacao, i = 0, solicitacoes(i), DevExpress.Utils.FormatType.None, False, True, IIf(solicitacoes(i) = "Qtd", "{0:n3}", ""), solicitacoes(i) = "Qtd", solicitacoes(i) <> "Código Loja")
            Next
            Dim separados() As String = {"Id", "Código", "Descrição", "Qtd.", "Unid.", "V. Unitario", "Total", "Fornecedor", "Previsão"}
            For i As Integer = 0 To separados.Length - 1
                Dim formato As String = ""
                If separados(i) = "V. Unitario" Or separados(i) = "Total" Then formato = "{0:c2}"
                If separados(i) = "Qtd." Then formato = "{0:n3}"
                CriaColunaGridGeral(grdViewProdutosSeparados, grdControlProdutosSeparados, i = 0, separados(i), IIf(formato = "", DevExpress.Utils.FormatType.None, DevExpress.Utils.FormatType.Numeric), False, True, formato, separados(i) = "Total", separados(i) <> "Id")
            Next
            CriaColunaGridGeral(grdViewTotaisProdutosFornecedores, grdControlTotaisProdutosFornecedores, True, "id", ColunaVisivel:=False)
            CriaColunaGridGeral(grdViewTotaisProdutosFornecedores, grdControlTotaisProdutosFornecedores, False, "Fantasia")
            CriaColunaGridGeral(grdViewTotaisProdutosFornecedores, grdControlTotaisProdutosFornecedores, False, "Total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub Voltar()
        Me.Close()
    End Sub

    ''' <summary>
    ''' A new quotation number, used as the number of a store's separated order.
    ''' </summary>
    Private Function GeraNumeroCotacaoCompra() As String
        Return CStr(CotacaoCompra.GeraNumeroCotacaoCompra())
    End Function

    ''' <summary>
    ''' The store chosen in the combo ("code|name"): its code, or 0.
    ''' </summary>
    Private Function EmpresaSeparacao() As Double
        Dim partes() As String = Split(cboEmpresa.Text, "|")
        If partes.Length > 0 AndAlso IsNumeric(partes(0)) Then Return CDbl(partes(0))
        Return 0
    End Function

    ''' <summary>
    ''' What the chosen store already separated of the quotation, its totals per supplier and its
    ''' note.
    ''' </summary>
    Private Sub CarregaInformacoesGrdProdutoSeparados()
        Try
            Dim loja As Double = EmpresaSeparacao()
            If loja <= 0 Then
                grdControlProdutosSeparados.DataSource = Nothing
                grdControlTotaisProdutosFornecedores.DataSource = Nothing
                Exit Sub
            End If
            CotacaoCompraSeparacao.numero_cotacao = vNumeroCotacao
            CotacaoCompraSeparacao.idloja_separada = loja
            grdControlProdutosSeparados.DataSource = CotacaoCompraSeparacao.CarregaListaProdutosSeparados(cboEmpresa.Text)
            grdViewProdutosSeparados.BestFitColumns()
            grdControlTotaisProdutosFornecedores.DataSource = CotacaoCompraSeparacao.CarregaListaTotalFornecedoresSeparacao()
            Dim observacao As String = CotacaoCompraSeparacao.CarregaCampoObservacao()
            If observacao <> "" Then txtObservacaoCotacaoAutorizada.Text = observacao
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Takes a separated line back; its quantity is pending again.
    ''' </summary>
    Private Sub ExcluirProdutoSeparacao(ByVal id As Double)
        Try
            CotacaoCompraSeparacao.ExcluirProdutoSeparacao(id)
            CarregaInformacoesGrdProdutosCotacoesAutorizadas()
            CarregaInformacoesGrdProdutoSeparados()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the focused authorised product in the entry fields, ready for the quantity.
    ''' </summary>
    Private Sub CarregaProdutoPedidoAutorizado()
        Try
            Dim dr As DataRow = grdViewProdutosCotacoesAutorizadas.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            txtCodigoProdutoLancamento.Text = dr("Código").ToString
            txtDescricaoProdutoLancamento.Text = dr("Descrição").ToString
            txtQtdPendenteProdutoLancamento.Text = dr("Qtd. Pendente").ToString
            txtUnidadeProdutoLancamento.Text = dr("Unid.").ToString
            txtQuantidadeProdutoLancamento.Text = ""
            txtQuantidadeProdutoLancamento.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the product typed among the authorised ones and puts it in the entry fields.
    ''' </summary>
    Private Sub PesquisaProdutoCotacaoAutorizada()
        Try
            For linha As Integer = 0 To grdViewProdutosCotacoesAutorizadas.RowCount - 1
                If Convert.ToString(grdViewProdutosCotacoesAutorizadas.GetRowCellValue(linha, "Código")) = txtCodigoProdutoLancamento.Text Then
                    grdViewProdutosCotacoesAutorizadas.FocusedRowHandle = linha
                    CarregaProdutoPedidoAutorizado()
                    Exit Sub
                End If
            Next
            MsgBox("Produto não encontrado nesta cotação.", MsgBoxStyle.Critical, "Gw")
            txtDescricaoProdutoLancamento.Text = ""
            txtCodigoProdutoLancamento.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Separates the quantity typed of the product for the chosen store; it cannot exceed what is
    ''' still pending.
    ''' </summary>
    Private Function GravaSeparado() As Boolean
        Try
            Dim loja As Double = EmpresaSeparacao()
            If loja <= 0 Then
                MsgBox("Selecione a empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                cboEmpresa.Focus()
                Return False
            End If
            If Not IsNumeric(txtCodigoProdutoLancamento.Text) OrElse txtDescricaoProdutoLancamento.Text = "" Then
                MsgBox("Informe o produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoProdutoLancamento.Focus()
                Return False
            End If
            If Not IsNumeric(txtQuantidadeProdutoLancamento.Text) OrElse CDbl(txtQuantidadeProdutoLancamento.Text) <= 0 Then
                MsgBox("Quantidade inválida!", MsgBoxStyle.Critical, "Gw")
                txtQuantidadeProdutoLancamento.Focus()
                Return False
            End If
            Dim qtd As Double = CDbl(txtQuantidadeProdutoLancamento.Text)
            Dim pendente As Double = 0
            If IsNumeric(txtQtdPendenteProdutoLancamento.Text) Then pendente = CDbl(txtQtdPendenteProdutoLancamento.Text)
            If qtd > pendente Then
                MsgBox("A quantidade informada é maior que a quantidade pendente (" & pendente & "),operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtQuantidadeProdutoLancamento.Focus()
                Return False
            End If
            Dim dr As DataRow = grdViewProdutosCotacoesAutorizadas.GetFocusedDataRow
            Dim previsao As String = Date.Now.Date
            If Not IsNothing(dr) AndAlso IsDate(dr("Previsão")) Then previsao = dr("Previsão")
            CotacaoCompraSeparacao.idloja = Idloja
            CotacaoCompraSeparacao.numero_caixa = NumeroCaixa
            CotacaoCompraSeparacao.numero_cotacao = vNumeroCotacao
            CotacaoCompraSeparacao.idloja_separada = loja
            CotacaoCompraSeparacao.codigo_produto = CDbl(txtCodigoProdutoLancamento.Text)
            CotacaoCompraSeparacao.previsao = previsao
            CotacaoCompraSeparacao.und_compra = txtUnidadeProdutoLancamento.Text
            CotacaoCompraSeparacao.SeparaProdutoLoja(qtd, qtd, cboEmpresa.Text, txtObservacaoCotacaoAutorizada.Text)
            CarregaInformacoesGrdProdutosCotacoesAutorizadas()
            CarregaInformacoesGrdProdutoSeparados()
            txtCodigoProdutoLancamento.Text = ""
            txtDescricaoProdutoLancamento.Text = ""
            txtQtdPendenteProdutoLancamento.Text = ""
            txtUnidadeProdutoLancamento.Text = ""
            txtQuantidadeProdutoLancamento.Text = ""
            txtCodigoProdutoLancamento.Focus()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Prints what the chosen store separated of the quotation.
    ''' </summary>
    Private Sub ImprimirSolicitacao()
        If grdViewProdutosSeparados.RowCount <= 0 Then
            MsgBox("Não existem produtos separados para esta empresa.", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        FormataImpressaoRelatorio(grdControlProdutosSeparados, "Separação da Cotação Nº " & vNumeroCotacao & " - " & cboEmpresa.Text, "Data Impressão: " & Date.Now)
    End Sub

End Class
