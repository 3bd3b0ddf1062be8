Partial Public Class cls_rpt_financeiro_dre

    ''' <summary>
    ''' The income statement's fixed lines in order, with the Contador each sorts by. A line whose accounts GeraDre lists
    ''' under it sits at the base GeraDre numbers those accounts from (11 for taxes on sales: 11.001, 11.002, ...), and
    ''' the next line comes after the last account.
    ''' </summary>
    Private Shared ReadOnly LinhasDre As Object(,) = {
        {0, "RECEITA OPERACIONAL BRUTA"}, {1, "   Vendas de Serviços"}, {2, "   Vendas de Produtos"}, {3, "   Vendas de Mercadorias"},
        {4, "   Diferença de Caixa"}, {5, "   (+)Comissões"}, {6, "   (+)Descontos"}, {7, "(-) DEDUÇÕES DA RECEITA BRUTA"}, {8, "   (-)Comissões"},
        {9, "   (-)Cortesia"}, {10, "   (-)Descontos"}, {11, "   (-)Impostos Sobre a Venda"}, {12, "(=) RECEITA OPERACIONAL LÍQUIDA"},
        {13, "(-) CUSTO DA MERCADORIA VENDIDA"}, {14, "   (-)CUSTO DA MERCADORIA VENDIDA"}, {15, "(=)RESULTADO OPERACIONAL BRUTO"},
        {18, "(-) DESPESAS OPERACIONAIS"}, {19, "   (-)Despesas Com Taxas"}, {20, "   (-)Despesas Administrativas"}, {21, "   (-)Despesas Variáveis"},
        {22, "(=) MARGEM DE CONTRIBUIÇÃO"}, {23, "(-) CUSTOS FIXOS"}, {24, "(=) RESULTADO FINANCEIRO OPERACIONAL"},
        {25, "(+) Venda de Bens e Direitos do Ativo Não Circulante"}, {26, "(-) Custo da Venda de Bens e Direitos do Ativo Não Circulante"},
        {27, "(+) INVESTIMENTOS"}, {28, "(-) APLICAÇÕES"}, {29, "(=) RESULTADO OPERACIONAL ANTES DO IMPOSTO DE RENDA E DA CSSL"},
        {30, "(-) IMPOSTO RENDA E CSSL"}, {31, "(=)LUCRO LÍQUIDO ANTES DAS PARTICIPAÇÕES"}, {32, "(-) DISTRIBUIÇÃO DOS LUCROS"},
        {33, "(=) RESULTADO LÍQUIDO DO EXERCÍCIO"}}

    ''' <summary>
    ''' Every fixed line for every month from _mesInicial to _mesFinal, at zero, named by the month as GeraDre looks it up.
    ''' </summary>
    Private Function CriaEstruturaDre() As DataTable
        Dim estrutura As New DataTable
        estrutura.Columns.Add("Contador", GetType(Double))
        estrutura.Columns.Add("Descrição", GetType(String))
        estrutura.Columns.Add("Mês", GetType(String))
        estrutura.Columns.Add("Valor", GetType(Double))
        estrutura.Columns.Add("ContaMes", GetType(Double))
        estrutura.Columns.Add("%", GetType(Double))
        estrutura.Columns.Add("Plano", GetType(String))
        estrutura.Columns.Add("Categoria", GetType(String))
        For mes As Integer = CInt(_mesInicial) To _mesFinal
            For i As Integer = 0 To LinhasDre.GetLength(0) - 1
                estrutura.Rows.Add(LinhasDre(i, 0), LinhasDre(i, 1), utilitariosClasse.ObterNomeMesPeloNumeroMes(mes), 0, mes, 0, "", "")
            Next
        Next
        Return estrutura
    End Function

End Class
