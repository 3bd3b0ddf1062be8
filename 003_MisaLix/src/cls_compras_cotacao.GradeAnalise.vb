Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The quotation being entered on the newer quotation screen: its product grid with one price
''' column per supplier and the suppliers' lines under each product, the analyses that choose the
''' winners, and the checks before finishing.
''' </summary>
Partial Public Class cls_compras_cotacao

    Private Function LinhasFornecedoresCotacao() As DataTable
        Return ConsultaMysqlParametros("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja=@p0 and numero_cotacao=@p1 and codigo_fornecedor>0 and codigo_produto>0 order by fantasia,codigo_produto", _idLojaCadastro, _numeroCotacao)
    End Function

    Private Shared Function Numero(ByVal valor As Object) As Double
        If IsDBNull(valor) OrElse Not IsNumeric(valor) Then Return 0
        Return CDbl(valor)
    End Function

    ''' <summary>
    ''' Adds to the product grid (whose fixed columns the screen made) a price column per supplier,
    ''' named "trade name|code", with the footer totals the screen computes (sub total, surcharge,
    ''' discount, total, minimum order, difference), the winner column, and under each product the
    ''' suppliers' lines ("Vencedores"). Binds the quotation's products.
    ''' </summary>
    Public Sub CriaEstruturaColunaProdutosCotacao(ByVal grdViewProdutoCotacao As GridView, ByVal grdControlProdutoCotacao As DevExpress.XtraGrid.GridControl, ByVal grdViewSubGrid As GridView)
        Try
            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
            Dim linhas As DataTable = LinhasFornecedoresCotacao()
            Dim fornecedores As New List(Of KeyValuePair(Of Double, String))
            For Each linha As DataRow In linhas.Rows
                Dim codigo As Double = Numero(linha("codigo_fornecedor"))
                If Not fornecedores.Any(Function(f) f.Key = codigo) Then fornecedores.Add(New KeyValuePair(Of Double, String)(codigo, linha("fantasia").ToString))
            Next

            Dim ds As New DataSet
            Dim produtos As New DataTable("Produtos")
            produtos.Columns.Add("Check", GetType(String))
            produtos.Columns.Add("Código", GetType(Double))
            produtos.Columns.Add("Descrição", GetType(String))
            produtos.Columns.Add("Ult. Preço", GetType(Double))
            produtos.Columns.Add("Qtd. Compra", GetType(Double))
            produtos.Columns.Add("Und Compra", GetType(String))
            produtos.Columns.Add("Obs.", GetType(String))
            For Each f In fornecedores
                produtos.Columns.Add(f.Value & "|" & f.Key, GetType(Double))
            Next
            produtos.Columns.Add("Vencedor", GetType(String))

            Dim vencedores As New DataTable("Vencedores")
            vencedores.Columns.Add("idLancamento", GetType(Double))
            vencedores.Columns.Add("Código", GetType(Double))
            vencedores.Columns.Add("Código Fornecedor", GetType(Double))
            vencedores.Columns.Add("Fornecedor", GetType(String))
            vencedores.Columns.Add("Qtd. Compra", GetType(Double))
            vencedores.Columns.Add("Und Compra", GetType(String))
            vencedores.Columns.Add("Unitário", GetType(Double))
            vencedores.Columns.Add("Acréscimo", GetType(Double))
            vencedores.Columns.Add("Desconto", GetType(Double))
            vencedores.Columns.Add("Total", GetType(Double))
            vencedores.Columns.Add("Vencedor", GetType(String))

            For Each p As DataRow In ConsultaMysqlParametros("select codigo_produto,descricao_produto,ult_preco,qtd,und_compra,obs_produto from gw_compras_cotacao where excluido=0 and idloja=@p0 and numero_cotacao=@p1 order by descricao_produto", _idLojaCadastro, _numeroCotacao).Rows
                Dim linha As DataRow = produtos.NewRow
                linha("Check") = "0"
                linha("Código") = Numero(p("codigo_produto"))
                linha("Descrição") = p("descricao_produto").ToString
                linha("Ult. Preço") = Numero(p("ult_preco"))
                linha("Qtd. Compra") = Numero(p("qtd"))
                linha("Und Compra") = p("und_compra").ToString
                linha("Obs.") = p("obs_produto").ToString
                linha("Vencedor") = ""
                For Each l As DataRow In linhas.Select("codigo_produto = " & Numero(p("codigo_produto")).ToString(Globalization.CultureInfo.InvariantCulture))
                    Dim coluna As String = l("fantasia").ToString & "|" & Numero(l("codigo_fornecedor"))
                    If produtos.Columns.Contains(coluna) Then linha(coluna) = Numero(l("unitario"))
                    Dim vencedor As Boolean = Numero(l("codigo_fornecedor_vencedor")) > 0 AndAlso Numero(l("codigo_fornecedor_vencedor")) = Numero(l("codigo_fornecedor"))
                    If vencedor Then linha("Vencedor") = coluna
                    Dim qtd As Double = IIf(Numero(l("qtd_divisao")) > 0, Numero(l("qtd_divisao")), Numero(l("qtd")))
                    vencedores.Rows.Add(l("id"), Numero(l("codigo_produto")), Numero(l("codigo_fornecedor")), l("fantasia").ToString, qtd, l("und_compra").ToString, Numero(l("unitario")), Numero(l("acrescimo")), Numero(l("desconto")), Numero(l("total")), IIf(vencedor, "SIM", ""))
                Next
                produtos.Rows.Add(linha)
            Next
            ds.Tables.Add(produtos)
            ds.Tables.Add(vencedores)
            ds.Relations.Add("Vencedores", produtos.Columns("Código"), vencedores.Columns("Código"), False)

            Dim comboVencedor As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
            comboVencedor.Items.Add("")
            comboVencedor.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            For Each f In fornecedores
                Dim nome As String = f.Value & "|" & f.Key
                CriaColunaGridGeral(grdViewProdutoCotacao, grdControlProdutoCotacao, False, nome, DevExpress.Utils.FormatType.Numeric, True, True, "{0:c4}")
                Dim coluna = grdViewProdutoCotacao.Columns(nome)
                coluna.Caption = f.Value
                coluna.Tag = f.Key
                Dim formatos() As String = {"Sub Total: {0:c2}", "Acréscimo: {0:c2}", "Desconto: {0:c2}", "Total: {0:c2}", "Mínimo: {0:c2}", "Diferença: {0:c2}"}
                For tag As Integer = 0 To formatos.Length - 1
                    Dim item = coluna.Summary.Add(DevExpress.Data.SummaryItemType.Custom, nome, formatos(tag))
                    item.Tag = tag
                Next
                comboVencedor.Items.Add(nome)
            Next
            CriaColunaGridGeral(grdViewProdutoCotacao, grdControlProdutoCotacao, False, "Vencedor", DevExpress.Utils.FormatType.None, True, True)
            grdViewProdutoCotacao.Columns("Vencedor").ColumnEdit = comboVencedor
            grdViewProdutoCotacao.OptionsView.ShowFooter = True

            Dim sub_() As String = {"idLancamento", "Código", "Código Fornecedor", "Fornecedor", "Qtd. Compra", "Und Compra", "Unitário", "Acréscimo", "Desconto", "Total", "Vencedor"}
            For i As Integer = 0 To sub_.Length - 1
                Dim editavel As Boolean = sub_(i) = "Qtd. Compra" Or sub_(i) = "Acréscimo" Or sub_(i) = "Desconto"
                Dim formato As String = ""
                If sub_(i) = "Unitário" Then formato = "{0:c4}"
                If sub_(i) = "Acréscimo" Or sub_(i) = "Desconto" Or sub_(i) = "Total" Then formato = "{0:c2}"
                utilitarios.CriaColunasSubGrid(grdViewSubGrid, grdControlProdutoCotacao, "Vencedores", i = 0, sub_(i), IIf(formato = "", DevExpress.Utils.FormatType.None, DevExpress.Utils.FormatType.Numeric), editavel, True, formato, False, sub_(i) <> "idLancamento" And sub_(i) <> "Código", True, False, "", True, 0)
            Next
            grdControlProdutoCotacao.DataSource = produtos
            grdViewProdutoCotacao.BestFitColumns()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the winners (SetorAnaliseProduto): by product, the lowest price above zero; by
    ''' supplier, the supplier with the lowest total among those that priced the most products wins
    ''' everything it priced, the rest going to the cheapest. Quantities split between suppliers
    ''' are cleared first.
    ''' </summary>
    Public Sub AnaliseCotacaoProduto()
        Try
            RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set qtd_divisao=0 where excluido=0 and finalizado=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "'")
            Dim linhas As DataTable = LinhasFornecedoresCotacao()
            Dim precos = linhas.AsEnumerable().Where(Function(l) Numero(l("unitario")) > 0).ToList()
            Dim preferido As Double = 0
            If _setorAnaliseProduto = SetorAnaliseCotacao.FORNECEDOR Then
                Dim melhor = precos.GroupBy(Function(l) Numero(l("codigo_fornecedor"))) _
                                   .Select(Function(g) New With {.Codigo = g.Key, .Itens = g.Count(), .Total = g.Sum(Function(l) Numero(l("unitario")) * Numero(l("qtd")))}) _
                                   .OrderByDescending(Function(f) f.Itens).ThenBy(Function(f) f.Total).FirstOrDefault()
                If melhor IsNot Nothing Then preferido = melhor.Codigo
            End If
            For Each produtoCotacao In linhas.AsEnumerable().GroupBy(Function(l) Numero(l("codigo_produto")))
                Dim candidatos = precos.Where(Function(l) Numero(l("codigo_produto")) = produtoCotacao.Key).ToList()
                Dim vencedor As Double = 0
                If candidatos.Any(Function(l) Numero(l("codigo_fornecedor")) = preferido) Then
                    vencedor = preferido
                ElseIf candidatos.Count > 0 Then
                    vencedor = Numero(candidatos.OrderBy(Function(l) Numero(l("unitario"))).First()("codigo_fornecedor"))
                End If
                _codigoProduto = produtoCotacao.Key
                _codigoFornecedor = vencedor
                _setorAlteracao = SetorAlteracaoCotacao.VENCEDOR
                AlteracaoValoresInformados(False)
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Throws, listing them, when the quotation cannot be finished: no products, products without
    ''' winner, winners without price. With somenteVencedores only the missing winners count.
    ''' </summary>
    Public Function VerificaPendenciaCotacao(ByVal somenteVencedores As Boolean) As Boolean
        Try
            Dim produtosCotacao As DataTable = ConsultaMysqlParametros("select codigo_produto,descricao_produto from gw_compras_cotacao where excluido=0 and idloja=@p0 and numero_cotacao=@p1", _idLojaCadastro, _numeroCotacao)
            If produtosCotacao.Rows.Count = 0 Then Throw New Exception("Nenhum produto lançado nesta cotação!")
            Dim linhas As DataTable = LinhasFornecedoresCotacao()
            Dim erros As New List(Of String)
            For Each p As DataRow In produtosCotacao.Rows
                Dim codigo As Double = Numero(p("codigo_produto"))
                Dim doProduto = linhas.AsEnumerable().Where(Function(l) Numero(l("codigo_produto")) = codigo).ToList()
                Dim ganhadores = doProduto.Where(Function(l) Numero(l("codigo_fornecedor_vencedor")) > 0 OrElse Numero(l("qtd_divisao")) > 0).ToList()
                If ganhadores.Count = 0 Then
                    erros.Add("Produto " & p("descricao_produto").ToString & " sem fornecedor vencedor")
                ElseIf Not somenteVencedores AndAlso ganhadores.Any(Function(l) Numero(l("unitario")) <= 0) Then
                    erros.Add("Produto " & p("descricao_produto").ToString & " com vencedor sem preço")
                End If
            Next
            If erros.Count > 0 Then Throw New Exception(String.Join(vbNewLine, erros))
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class

''' <summary>
''' Removing a product or a supplier from a quotation still being entered.
''' </summary>
Partial Public Class cls_compras_cotacao

    ''' <summary>
    ''' Soft-deletes the product CodigoProduto from the quotation, with every supplier line of it.
    ''' </summary>
    Public Sub ExcluiProdutoCotacao()
        Try
            ConsultaMysqlParametros("update gw_compras_cotacao set excluido=1,codigo_operador=@p0,nome_operador=@p1,datahora=@p2 where excluido=0 and finalizado=0 and idloja=@p3 and numero_cotacao=@p4 and codigo_produto=@p5", CodigoUsuarioAbertura, If(NomeUsuarioAbertura, ""), ObterDataHoraPadraoMysql(), _idLojaCadastro, _numeroCotacao, _codigoProduto)
            ConsultaMysqlParametros("update gw_compras_cotacao_fornecedores set excluido=1,codigo_operador=@p0,nome_operador=@p1,datahora=@p2 where excluido=0 and finalizado=0 and idloja=@p3 and numero_cotacao=@p4 and codigo_produto=@p5", CodigoUsuarioAbertura, If(NomeUsuarioAbertura, ""), ObterDataHoraPadraoMysql(), _idLojaCadastro, _numeroCotacao, _codigoProduto)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the supplier CodigoFornecedor from the quotation (all its lines).
    ''' </summary>
    Public Sub ExcluiFornecedorCotacao()
        Try
            ConsultaMysqlParametros("update gw_compras_cotacao_fornecedores set excluido=1,codigo_operador=@p0,nome_operador=@p1,datahora=@p2 where excluido=0 and finalizado=0 and idloja=@p3 and numero_cotacao=@p4 and codigo_fornecedor=@p5", CodigoUsuarioAbertura, If(NomeUsuarioAbertura, ""), ObterDataHoraPadraoMysql(), _idLojaCadastro, _numeroCotacao, _codigoFornecedor)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
