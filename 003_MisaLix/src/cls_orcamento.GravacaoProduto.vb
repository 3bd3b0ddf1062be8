Partial Public Class cls_orcamento

    ''' <summary>
    ''' Saves a product line of the quotation (gw_orcamento) for Produto.CodigoProduto at PrecoVenda and QtdProduto with
    ''' its Subtotal, Desconto, Acrescimo and ValorIpi: the quotation takes its number with its first line, and a product
    ''' already on it has its line rewritten. Every line carries the quotation's customer (Cliente.Codigo), seller,
    ''' dates and notes, as CarregaVariaveisOrcamento reads them back.
    ''' </summary>
    Public Sub GravaProdutoOrcamento()
        Try
            Produto.IdLojaCadastro = _idLojaCadastro
            If Not Produto.CarregaVariaveisProdutoSelecionado(Produto.CodigoProduto, "") Then Throw New Exception("Produto não encontrado,operação cancelada!")
            Cliente.idLojaCadastro = _idLojaCadastro
            If Not Cliente.CarregaInformacoesClientes(False) Then Throw New Exception("Não foi possível selecionar os dados do cliente,operação cancelada!")
            If _numeroOrcamento <= 0 Then _numeroOrcamento = GeraNumeroOrcamento()
            Dim totalProduto As Decimal = _subtotal + _acrescimo - _desconto
            Dim campos As New Dictionary(Of String, Object) From {
                {"idloja", _idLojaCadastro}, {"numero_orcamento", _numeroOrcamento}, {"numero_caixa", NumeroCaixa}, {"codigo_operador", CodigoUsuarioAbertura},
                {"nome_operador", NomeUsuarioAbertura}, {"datahora", Date.Now}, {"data_orcamento", _dataOrcamento}, {"data_vencimento", _dataVencimento},
                {"dias_vencimento", _diasVencimento}, {"data_base", _dataCompetencia}, {"previsao_entrega", _dataEntrega}, {"dia_vencimento_gw", If(_diaVencimentoManutencaoGw, "")},
                {"codigo_cliente", Cliente.Codigo}, {"fantasia", Cliente.NomeFantasia}, {"razao", Cliente.SobrenomeRazaoSocial}, {"codigo_vendedor", _codigoVendedor},
                {"nome_vendedor", If(_nomeVendedor, "")}, {"codigo_produto", Produto.CodigoProduto}, {"descricao", Produto.DescricaoProduto},
                {"descricao_produto", Produto.DescricaoProduto}, {"und", Produto.UnidadeVenda}, {"grupo", Produto.Grupo}, {"subgrupo", Produto.SubGrupo},
                {"servico_softwaregw", If(Produto.ChkSoftwareGw = "1", "1", "0")}, {"servico_servicogw", If(Produto.ChkServicoGw = "1", "1", "0")},
                {"valor_unitario", _precoVenda}, {"qtd", _qtdProduto}, {"subtotal", _subtotal}, {"desconto", _desconto}, {"acrescimo", _acrescimo},
                {"valor_ipi", _valorIpi}, {"total_produto", totalProduto}, {"total_geral", totalProduto + _valorIpi}, {"gw_check", "0"},
                {"obs_financeiro", If(_obsFinanceira, "")}, {"obs_compras", If(_obsCompras, "")}, {"obs_implantacao", If(_obsOperacao, "")}}
            Dim valores As New List(Of Object)(campos.Values)
            Dim atribuicoes As String = String.Join(",", campos.Keys.Select(Function(c, i) c & "=@p" & i))
            Dim linha As DataTable = ConsultaMysqlParametros("select id from gw_orcamento where excluido=0 and idloja=@p0 and numero_orcamento=@p1 and codigo_produto=@p2 limit 1",
                                                             _idLojaCadastro, _numeroOrcamento, Produto.CodigoProduto)
            If linha.Rows.Count > 0 Then
                valores.Add(linha.Rows(0)("id"))
                ConsultaMysqlParametros("update gw_orcamento set " & atribuicoes & " where id=@p" & (valores.Count - 1), valores.ToArray)
            Else
                ConsultaMysqlParametros("insert into gw_orcamento set " & atribuicoes, valores.ToArray)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
