''' <summary>
''' A product's price under a price table of gw_produto_tabela (as 001's cls_tabela_preco): the sale
''' price plus or minus the table's value, in percent (fator "%") or in money.
''' </summary>
Public Class ProdutoTabelaPreco
    Public Property IdLojaCadastro As String
    Public Property CodigoProduto As String
    Public Property TituloTabelaOPreco As String

    Public Sub CarregaComboTabelaPreco(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        combo.Properties.Items.Clear()
        For Each linha As DataRow In ConsultaMysqlParametros("select titulo from gw_produto_tabela where excluido=0 and idloja=@p0 group by titulo order by titulo asc", IdLojaCadastro).Rows
            combo.Properties.Items.Add(linha("titulo"))
        Next
    End Sub

    Public Function CalculaValorProduto() As Double
        Dim produto As New cls_produto_venda
        produto.IdLojaCadastro = IdLojaCadastro
        If Not produto.CarregaVariaveisProdutoSelecionado(CodigoProduto) Then Throw New Exception("Produto não encontrado!")
        Dim valor As Double = CDbl(produto.PrecoVenda)
        Dim tabela As DataTable = ConsultaMysqlParametros("select acrescimo_desconto,fator,valor from gw_produto_tabela where excluido=0 and idloja=@p0 and titulo=@p1", IdLojaCadastro, TituloTabelaOPreco)
        If tabela.Rows.Count > 0 Then
            Dim ajuste As Double = CDbl(tabela.Rows(0)("valor"))
            If tabela.Rows(0)("fator").ToString = "%" Then ajuste = CalculaPorcentagemValorReal(valor, ajuste)
            valor += IIf(tabela.Rows(0)("acrescimo_desconto").ToString = "ACRESCIMO", ajuste, -ajuste)
        End If
        If valor < 0 Then Throw New Exception("Valor unitário inferior a 0")
        Return valor
    End Function
End Class
