Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts

''' <summary>
''' The quotation being entered: its product grid's columns, product and supplier entry, prices,
''' the winning supplier of each product (chosen by hand or by the analyses), finishing the quotation
''' and the price history and stock analysis shown under it.
''' </summary>
Partial Public Class frm_cotacao_compras

    ''' <summary>
    ''' Set while an analysis writes the winners into the grid, so the grid's change handler does
    ''' not save each cell again.
    ''' </summary>
    Private analisandoCotacao As Boolean = False

    ''' <summary>
    ''' The eleven fixed columns of the quotation grid; the supplier price columns, the winner
    ''' columns and the suppliers' notes follow them (CarregaInformacoesGrdProdutosCotacao).
    ''' </summary>
    Private Sub CriaEstruturaProdutosCotacao()
        Try
            CriaColunaGridGeral(grdViewProdutosCotacao, grdControlProdutosCotacao, True, "Id", DevExpress.Utils.FormatType.Numeric, ColunaVisivel:=False)
            CriaColunaGridGeral(grdViewProdutosCotacao, grdControlProdutosCotacao, False, "Check", DevExpress.Utils.FormatType.None, True, False)
            Dim chk As New RepositoryItemCheckEdit
            chk.ValueChecked = "1"
            chk.ValueUnchecked = "0"
            grdViewProdutosCotacao.Columns("Check").ColumnEdit = chk
            grdViewProdutosCotacao.Columns("Check").Caption = " "
            CriaColunaGridGeral(grdViewProdutosCotacao, grdControlProdutosCotacao, False, "Código", DevExpress.Utils.FormatType.Numeric)
            CriaColunaGridGeral(grdViewProdutosCotacao, grdControlProdutosCotacao, False, "Descrição")
            CriaColunaGridGeral(grdViewProdutosCotacao, grdControlProdutosCotacao, False, "Ult. Preço", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}")
            CriaColunaGridGeral(grdViewProdutosCotacao, grdControlProdutosCotacao, False, "Ult. Fornecedor")
            CriaColunaGridGeral(grdViewProdutosCotacao, grdControlProdutosCotacao, False, "Est. Atual", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}")
            CriaColunaGridGeral(grdViewProdutosCotacao, grdControlProdutosCotacao, False, "Qtd. Miníma", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}")
            CriaColunaGridGeral(grdViewProdutosCotacao, grdControlProdutosCotacao, False, "Qtd. Compra", DevExpress.Utils.FormatType.Numeric, True, True, "{0:n3}", True)
            CriaColunaGridGeral(grdViewProdutosCotacao, grdControlProdutosCotacao, False, "Und. Compra")
            CriaColunaGridGeral(grdViewProdutosCotacao, grdControlProdutosCotacao, False, "Obs.", DevExpress.Utils.FormatType.None, True)
            grdViewProdutosCotacao.Columns("Descrição").ColumnEdit = New RepositoryItemMemoEdit
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The supplier price columns of the quotation grid (their Tag holds the supplier's code).
    ''' </summary>
    Private Function ColunasFornecedores() As List(Of DevExpress.XtraGrid.Columns.GridColumn)
        Dim colunas As New List(Of DevExpress.XtraGrid.Columns.GridColumn)
        For Each coluna As DevExpress.XtraGrid.Columns.GridColumn In grdViewProdutosCotacao.Columns
            If IsNumeric(coluna.Tag) AndAlso CDbl(coluna.Tag) > 0 AndAlso Not coluna.FieldName.StartsWith("Obs.") Then colunas.Add(coluna)
        Next
        Return colunas
    End Function

    Private Function ValorCelula(ByVal linha As Integer, ByVal campo As String) As Double
        Dim valor As Object = grdViewProdutosCotacao.GetRowCellValue(linha, campo)
        If IsNothing(valor) OrElse IsDBNull(valor) OrElse Not IsNumeric(valor) Then Return 0
        Return CDbl(valor)
    End Function

    ''' <summary>
    ''' True when any product row of the quotation is ticked.
    ''' </summary>
    Private Function VerificarItensChecados() As Boolean
        For i As Integer = 0 To grdViewProdutosCotacao.RowCount - 1
            If Convert.ToString(grdViewProdutosCotacao.GetRowCellValue(i, "Check")) = "1" Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Ticks every product row, or clears them all when every row is already ticked.
    ''' </summary>
    Private Sub HabilitarDesabilitar()
        Try
            If grdViewProdutosCotacao.RowCount <= 0 Then Exit Sub
            Dim todos As Boolean = True
            For i As Integer = 0 To grdViewProdutosCotacao.RowCount - 1
                If Convert.ToString(grdViewProdutosCotacao.GetRowCellValue(i, "Check")) <> "1" Then todos = False
            Next
            Dim tabela As DataTable = TryCast(grdControlProdutosCotacao.DataSource, DataTable)
            If IsNothing(tabela) Then Exit Sub
            For Each linha As DataRow In tabela.Rows
                linha("Check") = IIf(todos, "0", "1")
            Next
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The default stock sector of new quotations: the store's "ESTOQUE CENTRAL".
    ''' </summary>
    Private Sub CarregaSetorEstoque()
        Try
            txtDescricaoEstoque.Text = "ESTOQUE CENTRAL"
            SetorEstoque.idLojaCadastro = mdllicenca.Idloja
            SetorEstoque.CarregaSetorEstoqueDescricao("ESTOQUE CENTRAL")
            txtCodigoSetorEstoque.Text = SetorEstoque.codigoSetorEstoque
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the entry fields with the product typed: description, purchase unit, factor and its
    ''' stock in the quotation's sector.
    ''' </summary>
    Private Sub PesquisaProduto()
        Try
            produto.IdLojaCadastro = mdllicenca.Idloja
            If produto.CarregaVariaveisProdutoSelecionado(txtCodigoProdutoFornecedor.Text, "") AndAlso produto.DescricaoProduto <> "" Then
                txtDescricaoProdutoFornecedor.Text = produto.DescricaoProduto
                txtTipoQtd.Text = produto.UnidadeCompra
                txtFator.Text = produto.FatorProduto
                ConsultaPosicaoEstoque()
            Else
                txtDescricaoProdutoFornecedor.Text = ""
                txtTipoQtd.Text = ""
                txtFator.Text = ""
                txtQuantidadeEstoqueAtual.Text = ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the supplier's trade name for the code typed, or clears it.
    ''' </summary>
    Private Sub PesquisaFornecedor()
        Try
            fornecedores.IdLojaCadastro = mdllicenca.Idloja
            fornecedores.CodigoFornecedor = txtCodigoProdutoFornecedor.Text
            If fornecedores.CarregaInformacoesFornecedores() AndAlso Convert.ToString(fornecedores.Nome) <> "" Then
                txtDescricaoProdutoFornecedor.Text = fornecedores.Nome
            Else
                txtDescricaoProdutoFornecedor.Text = ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The product's current stock, in purchase units, in the quotation's sector.
    ''' </summary>
    Private Sub ConsultaPosicaoEstoque()
        Try
            If cboFornecedorProduto.SelectedIndex <> 0 Then Exit Sub
            If Not IsNumeric(txtCodigoProdutoFornecedor.Text) OrElse txtDescricaoEstoque.Text = "" Then Exit Sub
            txtQuantidadeEstoqueAtual.Text = FormatNumber(ObterEstoqueAtual(txtCodigoProdutoFornecedor.Text, txtDescricaoEstoque.Text), 3)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds what is typed to the quotation: a product in product mode, a supplier otherwise.
    ''' </summary>
    Private Sub GravaProdutoFornecedor()
        If cboFornecedorProduto.SelectedIndex = 1 Then
            GravarFornecedor()
        Else
            GravarProduto()
        End If
    End Sub

    ''' <summary>
    ''' Writes the product into the quotation (creating the quotation on its first product) with a
    ''' price line for every supplier already in it.
    ''' </summary>
    Private Sub CarregaVariaveisGravaProduto(ByVal codigoProduto As Double, ByVal descricao As String, ByVal setorEstoqueProduto As String, ByVal unidade As String, ByVal quantidade As Double, ByVal ultimoPreco As Double)
        Try
            produto.IdLojaCadastro = mdllicenca.Idloja
            produto.CarregaVariaveisProdutoSelecionado(codigoProduto, "")
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.numero_caixa = NumeroCaixa
            CotacaoCompra.codigo_produto = codigoProduto
            CotacaoCompra.descricao_produto = descricao
            CotacaoCompra.grupo = produto.Grupo
            CotacaoCompra.subgrupo = produto.SubGrupo
            CotacaoCompra.setor_estoque = setorEstoqueProduto
            CotacaoCompra.und_compra = unidade
            CotacaoCompra.qtd = quantidade
            CotacaoCompra.ult_preco = ultimoPreco
            CotacaoCompra.obs_produto = ""
            CotacaoCompra.numero_cotacao = IIf(IsNumeric(txtNumeroCotacao.Text), txtNumeroCotacao.Text, 0)
            Dim numero As String = CotacaoCompra.GravarProdutoCotacao(IIf(IsNumeric(txtNumeroCotacao.Text), txtNumeroCotacao.Text, "0"), True)
            If IsNumeric(numero) Then txtNumeroCotacao.Text = numero
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Adds the supplier to the quotation: one price line (zero) for every product in it, with the
    ''' supplier's payment terms, minimum order, delivery forecast and last price of each product.
    ''' </summary>
    Private Sub CarregaVariaveisGravaFornecedor(ByVal codigoFornecedor As Double, ByVal fantasia As String, ByVal observacao As String)
        Try
            If Not IsNumeric(txtNumeroCotacao.Text) Then Exit Sub
            fornecedores.IdLojaCadastro = mdllicenca.Idloja
            fornecedores.CodigoFornecedor = codigoFornecedor
            If Not fornecedores.CarregaInformacoesFornecedores() Then
                MsgBox("Não foi possível selecionar o fornecedor: " & fantasia, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim compras As New cls_entrada_nota
            compras.IdLojaCadastro = mdllicenca.Idloja
            compras.Emitente.CodigoFornecedor = codigoFornecedor
            Dim dias As Integer = IIf(IsNumeric(fornecedores.PrazoEntrega), CInt(Val(fornecedores.PrazoEntrega)), 0)
            For i As Integer = 0 To grdViewProdutosCotacao.RowCount - 1
                Dim codigoProduto As Double = ValorCelula(i, "Código")
                If codigoProduto <= 0 Then Continue For
                produto.IdLojaCadastro = mdllicenca.Idloja
                produto.CarregaVariaveisProdutoSelecionado(codigoProduto, "")
                compras.ProdutoNfe.CodigoProdutoInterno = codigoProduto
                CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
                CotacaoCompra.numero_caixa = NumeroCaixa
                CotacaoCompra.numero_cotacao = txtNumeroCotacao.Text
                CotacaoCompra.qtd = ValorCelula(i, "Qtd. Compra")
                CotacaoCompra.grupo = produto.Grupo
                CotacaoCompra.subgrupo = produto.SubGrupo
                With CotacaoCompra.fornecedores
                    .codigo_produto = codigoProduto
                    .descricao_produto = Convert.ToString(grdViewProdutosCotacao.GetRowCellValue(i, "Descrição"))
                    .und_compra = Convert.ToString(grdViewProdutosCotacao.GetRowCellValue(i, "Und. Compra"))
                    .codigo_fornecedor = codigoFornecedor
                    .fantasia = fornecedores.Nome
                    .razao = fornecedores.RazaoSocial
                    .forma_pagamento = fornecedores.DiasPagamento
                    .valor_minimo = IIf(IsNumeric(fornecedores.ValorMinimoEntrega), fornecedores.ValorMinimoEntrega, 0)
                    .dias_entrega = dias
                    .ult_preco = compras.ObterUltimoValorCompraPeloFornecedor()
                    .previsao = DateAdd(DateInterval.Day, dias, Date.Now.Date)
                    .telefone = fornecedores.Telefone
                    .email = fornecedores.Email
                    .observacao_fornecedor = IIf(IsNothing(observacao), "", observacao)
                    .obs_produto = Convert.ToString(grdViewProdutosCotacao.GetRowCellValue(i, "Obs."))
                End With
                CotacaoCompra.GravarFornecedorCotacao(txtNumeroCotacao.Text)
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Saves a supplier's price for a product of the quotation (a price column edited in the grid).
    ''' </summary>
    Private Sub AlteraValorFornecedor(ByVal numeroCotacao As String, ByVal codigoProduto As String, ByVal codigoFornecedor As Object, ByVal unitario As Object, ByVal total As Double)
        Try
            If Not IsNumeric(numeroCotacao) OrElse Not IsNumeric(codigoFornecedor) OrElse Not IsNumeric(unitario) Then Exit Sub
            If CDbl(codigoFornecedor) <= 0 Then Exit Sub
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.numero_caixa = NumeroCaixa
            CotacaoCompra.numero_cotacao = numeroCotacao
            CotacaoCompra.fornecedores.codigo_fornecedor = codigoFornecedor
            CotacaoCompra.fornecedores.codigo_produto = codigoProduto
            CotacaoCompra.fornecedores.unitario = CDbl(unitario)
            CotacaoCompra.fornecedores.total = total
            CotacaoCompra.AlteraValorFornecedor()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Saves a supplier's payment terms on every line of the quotation.
    ''' </summary>
    Private Sub AlteraDiasPagamento(ByVal numeroCotacao As String, ByVal codigoFornecedor As String, ByVal formaPagamento As String)
        Try
            If Not IsNumeric(numeroCotacao) OrElse Not IsNumeric(codigoFornecedor) Then Exit Sub
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.numero_cotacao = numeroCotacao
            CotacaoCompra.fornecedores.codigo_fornecedor = codigoFornecedor
            CotacaoCompra.fornecedores.forma_pagamento = Replace(formaPagamento, "'", "")
            CotacaoCompra.AlteraDiasPagamento()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Makes the supplier (by trade name) the winner of a product (referencia = the product line's
    ''' id) or of every product (todosProdutos, referencia = the quotation): the line takes the
    ''' supplier, its price and total. With somenteGrade only the grid's winner cell changes.
    ''' </summary>
    Private Sub CarregaDadosFornecedorPelaFantasia(ByVal referencia As Double, ByVal fantasia As String, ByVal todosProdutos As Boolean, ByVal somenteGrade As Boolean)
        Try
            If analisandoCotacao Then Exit Sub
            If Convert.ToString(fantasia) = "" Then Exit Sub
            Dim codigoFornecedor As Double = CodigoFornecedorVencedor(fantasia)
            For i As Integer = 0 To grdViewProdutosCotacao.RowCount - 1
                If Not todosProdutos AndAlso ValorCelula(i, "Id") <> referencia Then Continue For
                If todosProdutos AndAlso Convert.ToString(grdViewProdutosCotacao.GetRowCellValue(i, "Vencedor")) <> fantasia Then
                    analisandoCotacao = True
                    grdViewProdutosCotacao.SetRowCellValue(i, "Vencedor", fantasia)
                    analisandoCotacao = False
                End If
                If Not somenteGrade Then GravaVencedorProduto(i, fantasia, codigoFornecedor)
            Next
        Catch ex As Exception
            analisandoCotacao = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' The supplier of a winner name: the code of its price column (suppliers sharing a trade name
    ''' have one each), or, with no such column, the supplier of that trade name.
    ''' </summary>
    Private Function CodigoFornecedorVencedor(ByVal fantasia As String) As Double
        Dim coluna As DevExpress.XtraGrid.Columns.GridColumn = grdViewProdutosCotacao.Columns.ColumnByFieldName(fantasia)
        If coluna IsNot Nothing AndAlso IsNumeric(coluna.Tag) AndAlso CDbl(coluna.Tag) > 0 Then Return CDbl(coluna.Tag)
        Return fornecedores.ConsultaFornecedorPelaFantasia(fantasia)
    End Function

    ''' <summary>
    ''' Writes the winner of a grid row: supplier, its unit price and the line total.
    ''' </summary>
    Private Sub GravaVencedorProduto(ByVal linha As Integer, ByVal fantasia As String, ByVal codigoFornecedor As Double)
        Dim unitario As Double = 0
        If grdViewProdutosCotacao.Columns.ColumnByFieldName(fantasia) IsNot Nothing Then unitario = ValorCelula(linha, fantasia)
        Dim qtd As Double = ValorCelula(linha, "Qtd. Compra")
        fornecedores.IdLojaCadastro = mdllicenca.Idloja
        fornecedores.CodigoFornecedor = codigoFornecedor
        fornecedores.CarregaInformacoesFornecedores()
        CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
        CotacaoCompra.numero_caixa = NumeroCaixa
        CotacaoCompra.id = ValorCelula(linha, "Id")
        CotacaoCompra.numero_cotacao = txtNumeroCotacao.Text
        CotacaoCompra.codigo_produto = ValorCelula(linha, "Código")
        CotacaoCompra.codigo_vencedor = codigoFornecedor
        CotacaoCompra.fantasia_vencedor = fantasia
        CotacaoCompra.AlteraVencedorCotacao()
        CotacaoCompra.codigo_fornecedor = codigoFornecedor
        CotacaoCompra.fantasia = fantasia
        CotacaoCompra.razao = fornecedores.RazaoSocial
        CotacaoCompra.AlteraVencedorCotacaoProduto()
        CotacaoCompra.unitario = unitario
        CotacaoCompra.total = qtd * unitario
        CotacaoCompra.AlteraValorUnitarioProdutoCotacao()
    End Sub

    ''' <summary>
    ''' Per product: the supplier with the lowest price above zero wins (first in column order on a
    ''' tie). Products no supplier priced keep no winner. With somenteGrade nothing is saved.
    ''' </summary>
    Private Sub AnalizeCotacaoProduto(ByVal somenteGrade As Boolean)
        Try
            vUltimaAnaliseRodadaFornecedor = True
            Dim colunas As List(Of DevExpress.XtraGrid.Columns.GridColumn) = ColunasFornecedores()
            For i As Integer = 0 To grdViewProdutosCotacao.RowCount - 1
                Dim melhor As DevExpress.XtraGrid.Columns.GridColumn = Nothing
                Dim menor As Double = 0
                For Each coluna In colunas
                    Dim preco As Double = ValorCelula(i, coluna.FieldName)
                    If preco > 0 AndAlso (melhor Is Nothing OrElse preco < menor) Then
                        melhor = coluna
                        menor = preco
                    End If
                Next
                Dim vencedor As String = IIf(melhor Is Nothing, "", If(melhor Is Nothing, "", melhor.FieldName))
                analisandoCotacao = True
                grdViewProdutosCotacao.SetRowCellValue(i, "Vencedor", vencedor)
                analisandoCotacao = False
                If Not somenteGrade AndAlso vencedor <> "" Then GravaVencedorProduto(i, vencedor, CDbl(melhor.Tag))
            Next
            If Not somenteGrade Then CarregaInformacoesGrdCotacaoFornecedor(False, False)
        Catch ex As Exception
            analisandoCotacao = False
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' By supplier: the supplier with the lowest total over the products it priced, among those that
    ''' priced the most products, wins all of them; products it did not price go to their cheapest
    ''' supplier. With somenteGrade nothing is saved.
    ''' </summary>
    Private Sub AnalizeCotacaoFornecedor(ByVal somenteGrade As Boolean, ByVal somenteMontante As Boolean)
        Try
            vUltimaAnaliseRodadaFornecedor = True
            Dim colunas As List(Of DevExpress.XtraGrid.Columns.GridColumn) = ColunasFornecedores()
            Dim melhor As DevExpress.XtraGrid.Columns.GridColumn = Nothing
            Dim melhorItens As Integer = 0, melhorTotal As Double = 0
            For Each coluna In colunas
                Dim itens As Integer = 0, total As Double = 0
                For i As Integer = 0 To grdViewProdutosCotacao.RowCount - 1
                    Dim preco As Double = ValorCelula(i, coluna.FieldName)
                    If preco > 0 Then
                        itens += 1
                        total += preco * ValorCelula(i, "Qtd. Compra")
                    End If
                Next
                If itens > 0 AndAlso (melhor Is Nothing OrElse itens > melhorItens OrElse (itens = melhorItens AndAlso total < melhorTotal)) Then
                    melhor = coluna : melhorItens = itens : melhorTotal = total
                End If
            Next
            If melhor Is Nothing Then Exit Sub
            For i As Integer = 0 To grdViewProdutosCotacao.RowCount - 1
                Dim vencedor As DevExpress.XtraGrid.Columns.GridColumn = Nothing
                If ValorCelula(i, melhor.FieldName) > 0 Then
                    vencedor = melhor
                ElseIf Not somenteMontante Then
                    Dim menor As Double = 0
                    For Each coluna In colunas
                        Dim preco As Double = ValorCelula(i, coluna.FieldName)
                        If preco > 0 AndAlso (vencedor Is Nothing OrElse preco < menor) Then vencedor = coluna : menor = preco
                    Next
                End If
                analisandoCotacao = True
                grdViewProdutosCotacao.SetRowCellValue(i, "Vencedor", If(vencedor Is Nothing, "", vencedor.FieldName))
                analisandoCotacao = False
                If Not somenteGrade AndAlso vencedor IsNot Nothing Then GravaVencedorProduto(i, vencedor.FieldName, CDbl(vencedor.Tag))
            Next
            If Not somenteGrade Then CarregaInformacoesGrdCotacaoFornecedor(False, False)
        Catch ex As Exception
            analisandoCotacao = False
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The problems that keep the quotation from being finished: no products, a product without
    ''' winner, a winner without price. Empty when it can be finished.
    ''' </summary>
    Friend Function PendenciasFinalizacao() As String
        If Not IsNumeric(txtNumeroCotacao.Text) OrElse grdViewProdutosCotacao.RowCount <= 0 Then Return "Não existem produtos na cotação."
        Dim erros As New List(Of String)
        For i As Integer = 0 To grdViewProdutosCotacao.RowCount - 1
            Dim vencedor As String = Convert.ToString(grdViewProdutosCotacao.GetRowCellValue(i, "Vencedor"))
            Dim descricao As String = Convert.ToString(grdViewProdutosCotacao.GetRowCellValue(i, "Descrição"))
            If vencedor = "" Then
                erros.Add("Produto " & descricao & " sem fornecedor vencedor")
            ElseIf grdViewProdutosCotacao.Columns.ColumnByFieldName(vencedor) IsNot Nothing AndAlso ValorCelula(i, vencedor) <= 0 Then
                erros.Add("Produto " & descricao & " sem preço do fornecedor " & vencedor)
            End If
            If ValorCelula(i, "Qtd. Compra") <= 0 Then erros.Add("Produto " & descricao & " sem quantidade de compra")
        Next
        Return String.Join(vbNewLine, erros)
    End Function

    ''' <summary>
    ''' Finishes the quotation (F5 on the quotation page): every product needs a winner with a price
    ''' and a quantity. The winners' lines become the pre-orders awaiting authorisation.
    ''' </summary>
    Private Function FinalizaCotacao() As Boolean
        Try
            Dim pendencias As String = PendenciasFinalizacao()
            If pendencias <> "" Then
                MsgBox(pendencias & vbNewLine & "Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            If MsgBox("Deseja finalizar a cotação Nº " & txtNumeroCotacao.Text & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Return False
            GravaFormasPagamento()
            GravaDataPrevisao()
            Dim numero As String = txtNumeroCotacao.Text
            For i As Integer = 0 To grdViewProdutosCotacao.RowCount - 1
                Dim vencedor As String = Convert.ToString(grdViewProdutosCotacao.GetRowCellValue(i, "Vencedor"))
                GravaVencedorProduto(i, vencedor, CodigoFornecedorVencedor(vencedor))
                CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
                CotacaoCompra.id = ValorCelula(i, "Id")
                CotacaoCompra.numero_cotacao = numero
                CotacaoCompra.codigo_produto = ValorCelula(i, "Código")
                CotacaoCompra.FinalizaCotacao()
            Next
            Novo(True)
            CarregaInformacoesGrdCotacoesFinalizadas()
            tabControlCotacao.SelectedTabPage = aba_PedidosPendentes
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A quotation with a single supplier, by operators allowed to buy without authorisation:
    ''' finished, authorised and turned into the order in one step.
    ''' </summary>
    Private Sub FinalizaCotacaoGeraPedido()
        Try
            If Not VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_pedido_avulso") Then
                MsgBox("Operador sem permissão para pedido avulso,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If grdViewCotacaoFornecedores.RowCount <> 1 Then
                MsgBox("O pedido avulso é permitido somente com um fornecedor na cotação,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim numero As String = txtNumeroCotacao.Text
            CarregaDadosFornecedorPelaFantasia(CDbl(IIf(IsNumeric(numero), numero, 0)), Convert.ToString(grdViewCotacaoFornecedores.GetRowCellValue(0, "Fantasia")), True, False)
            If Not FinalizaCotacao() Then Exit Sub
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.numero_cotacao = numero
            CotacaoCompra.complemento = ""
            CotacaoCompra.AutorizaPedidoCotacao()
            GeraPedidoCotacao(CDbl(numero), "")
            CarregaInformacoesGrdCotacoesRealizados()
            tabControlCotacao.SelectedTabPage = aba_PedidosRealizados
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the purchases of every product (the last six of each) in the background, for the
    ''' price history charts.
    ''' </summary>
    Private Sub carregaTableComprasProduto()
        Dim historico As New cls_compras_pedido
        historico.IdLojaCadastro = mdllicenca.Idloja
        dtTemp = historico.CarregaComprasProduto()
    End Sub

    ''' <summary>
    ''' Moves the purchases loaded in the background into the history table the charts read.
    ''' </summary>
    Private Sub CarregaHistoricoTable()
        tableComprasProduto.Rows.Clear()
        If IsNothing(dtTemp) Then Exit Sub
        For Each linha As DataRow In dtTemp.Rows
            tableComprasProduto.Rows.Add(linha("codigo_produto").ToString, linha("fantasia").ToString, Format(linha("data_base"), "dd/MM/yyyy"), CDbl(IIf(IsNumeric(linha("vuncom")), linha("vuncom"), 0)))
        Next
    End Sub

    ''' <summary>
    ''' The purchase price history of the focused product of the quotation (pedidosPendentes False)
    ''' or of the finished quotation's order (True): chart and per-supplier list.
    ''' </summary>
    Private Sub CarregaInformacoesGraficoFornecedor(ByVal pedidosPendentes As Boolean)
        Try
            Dim view As GridView = IIf(pedidosPendentes, grdViewProdutosPedidos, grdViewProdutosCotacao)
            Dim grafico As ChartControl = IIf(pedidosPendentes, ChartControlProdutoPedidosPendentes, ChartControlProdutoFornecedor)
            Dim lista As DevExpress.XtraGrid.GridControl = IIf(pedidosPendentes, grdControlFornecedoresPedidosPendentes, grdControlFornecedoresCotacao)
            Dim dr As DataRow = view.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            Dim codigo As String = dr("Código").ToString
            Dim historico As DataTable = tableComprasProduto.Clone
            For Each linha As DataRow In tableComprasProduto.Select("[Código] = '" & Replace(codigo, "'", "''") & "'")
                historico.ImportRow(linha)
            Next
            grafico.Titles.Clear()
            grafico.Series.Clear()
            grafico.DataSource = Nothing
            Dim titulo As New ChartTitle()
            titulo.Text = dr("Descrição").ToString
            grafico.Titles.Add(titulo)
            Dim serie As New Series("Compras", ViewType.Line)
            serie.ArgumentDataMember = "Data"
            serie.ValueDataMembers.AddRange(New String() {"V. Unitário"})
            grafico.Series.Add(serie)
            grafico.DataSource = historico
            lista.DataSource = historico
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the price chart under the quotation.
    ''' </summary>
    Private Sub OcultarGraficoAnalise()
        tabControlGraficoFornecedores.Visible = Not tabControlGraficoFornecedores.Visible
    End Sub

    ''' <summary>
    ''' The stock movement, in purchase units, of the quotation's products (cotacaoPendente True, the
    ''' quotation being entered) or of the finished quotation's order (False) over the period chosen
    ''' on that page: stock at the start, exits, entries and stock at the end.
    ''' </summary>
    Private Sub CarregaInformacoesGrdProdutosCotacaoAnalitica(ByVal cotacaoPendente As Boolean)
        Try
            Dim view As GridView = IIf(cotacaoPendente, grdViewProdutosCotacao, grdViewProdutosPedidos)
            Dim grid As DevExpress.XtraGrid.GridControl = IIf(cotacaoPendente, grdControlProdutosAnaliticosCotacao, grdControlProdutosAnaliticosPedidosPendentes)
            Dim inicio As Object = IIf(cotacaoPendente, dtpInicioAnaliticoCotacao.EditValue, dtpInicioAnaliticaPedidosPendentes.EditValue)
            Dim fim As Object = IIf(cotacaoPendente, dtpFinalAnaliticoCotacao.EditValue, dtpFinalAnaliticoPedidosPendentes.EditValue)
            If Not IsDate(inicio) OrElse Not IsDate(fim) Then Exit Sub
            Dim setor As String = IIf(txtDescricaoEstoque.Text = "", "ESTOQUE CENTRAL", txtDescricaoEstoque.Text)
            Dim tabela As New DataTable
            tabela.Columns.Add("Código", GetType(Double))
            tabela.Columns.Add("Descrição", GetType(String))
            tabela.Columns.Add("Est. Inicial", GetType(Double))
            tabela.Columns.Add("Qtd. Venda(-)", GetType(Double))
            tabela.Columns.Add("Qtd. Compras(+)", GetType(Double))
            tabela.Columns.Add("Est. Final(=)", GetType(Double))
            tabela.Columns.Add("Und. Compra", GetType(String))
            tabela.Columns.Add("Ficha Kardex", GetType(String))
            For i As Integer = 0 To view.RowCount - 1
                Dim codigo As Object = view.GetRowCellValue(i, "Código")
                If Not IsNumeric(codigo) Then Continue For
                Dim mov As DataRow = MovimentoEstoque(CDbl(codigo), setor, CDate(inicio), CDate(fim))
                produto.IdLojaCadastro = mdllicenca.Idloja
                produto.CarregaVariaveisProdutoSelecionado(CDbl(codigo), "")
                tabela.Rows.Add(codigo, view.GetRowCellValue(i, "Descrição"), mov("inicial"), mov("saidas"), mov("entradas"), mov("final"), produto.UnidadeCompra, "")
            Next
            grid.DataSource = tabela
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A product's stock history in a sector between two dates: balance before the start, exits and
    ''' entries (inventory counts aside) inside the period, balance at the end.
    ''' </summary>
    Friend Shared Function MovimentoEstoque(ByVal codigo As Double, ByVal setor As String, ByVal inicio As Date, ByVal fim As Date) As DataRow
        Dim tabela As DataTable = ConsultaMysqlParametros(
            "select coalesce((select estoque_fator_compra_atual from gw_historico_estoque where idloja=@p0 and codigo_produto=@p1 and setor_estoque=@p2 and data<@p3 order by data desc,id desc limit 1),0) as inicial," &
            "coalesce((select sum(qtdinformada_fator_compra) from gw_historico_estoque where idloja=@p0 and codigo_produto=@p1 and setor_estoque=@p2 and data>=@p3 and data<=@p4 and operador='SAIDA' and setor_operacao<>'INVENTARIO'),0) as saidas," &
            "coalesce((select sum(qtdinformada_fator_compra) from gw_historico_estoque where idloja=@p0 and codigo_produto=@p1 and setor_estoque=@p2 and data>=@p3 and data<=@p4 and operador='ENTRADA' and setor_operacao<>'INVENTARIO'),0) as entradas," &
            "coalesce((select estoque_fator_compra_atual from gw_historico_estoque where idloja=@p0 and codigo_produto=@p1 and setor_estoque=@p2 and data<=@p4 order by data desc,id desc limit 1),0) as final",
            mdllicenca.Idloja, codigo, setor, inicio.Date, fim.Date)
        Return tabela.Rows(0)
    End Function

    Private Sub ExpandirHistoricoProdutosCotacaoPendente()
        grdViewProdutosAnaliticosCotacao.ExpandAllGroups()
    End Sub

    Private Sub ContrairHistoricoProdutosCotacaoPendente()
        grdViewProdutosAnaliticosCotacao.CollapseAllGroups()
    End Sub

    Private Sub ExpandirHistoricoProdutosCotacaoFinalizada()
        grdViewProdutosAnaliticosPedidosPendentes.ExpandAllGroups()
    End Sub

    Private Sub ContrairHistoricoProdutosCotacaoFinalizada()
        grdViewProdutosAnaliticosPedidosPendentes.CollapseAllGroups()
    End Sub

    ''' <summary>
    ''' Prints the quotation's analysis: its products with every supplier's price and the winners.
    ''' </summary>
    Private Sub ImprimirAnaliseCotacao()
        Try
            If grdViewProdutosCotacao.RowCount <= 0 Then
                MsgBox("Não existem produtos na cotação,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            FormataImpressaoRelatorio(grdControlProdutosCotacao, "Análise da Cotação Nº " & txtNumeroCotacao.Text, "Data Impressão: " & Date.Now, True)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the product's stock card from an analysis row (cotacaoPendente: the quotation page's
    ''' analysis; otherwise the finished quotations' one).
    ''' </summary>
    Private Sub AbreFichaKardex(ByVal cotacaoPendente As Boolean)
        Try
            Dim view As GridView = IIf(cotacaoPendente, grdViewProdutosAnaliticosCotacao, grdViewProdutosAnaliticosPedidosPendentes)
            Dim dr As DataRow = view.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            CodigoProduto = dr("Código").ToString
            DescricaoProduto = dr("Descrição").ToString
            DescricaoEstoque = txtDescricaoEstoque.Text
            FormFichaTecnica = IIf(cotacaoPendente, "Produto Analitico Cotacao", "Produto Analitico Pedidos Pendentes")
            frm_ficha_kardex.ShowDialog()
            FormFichaTecnica = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
