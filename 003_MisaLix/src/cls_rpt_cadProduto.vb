''' <summary>
''' Holds one row of product data as 61 auto-implemented properties with no logic, validation or
''' defaults; every property is a String, so values such as valor_venda, qtd_estoque_bruta or
''' fator_conversao travel as text. Any numeric parsing or formatting belongs to the code that fills
''' or reads an instance, and a property that is never set stays Nothing.
''' </summary>
Public Class cls_rpt_cadProduto
    Public Property codigo As String
    Public Property descricao As String
    Public Property grupo As String
    Public Property subgrupo As String
    ''' <summary>
    ''' Because this is text, sorting or comparing it orders by characters rather than by number
    ''' unless the caller converts it first.
    ''' </summary>
    Public Property valor_venda As String
    Public Property und_venda As String
    Public Property tributo As String
    Public Property alicota As String
    Public Property impressao As String
    Public Property datahora As String
    Public Property codigo_operador As String
    Public Property nome_operador As String
    Public Property tempo As String
    Public Property montagem As String
    Public Property obs_produto As String
    Public Property loja_virtual As String
    Public Property pizza As String
    Public Property borda As String
    Public Property meio As String
    Public Property terco As String
    Public Property quarto As String
    Public Property fina As String
    Public Property media As String
    Public Property grossa As String
    Public Property combo As String
    Public Property codigo_ncm As String
    Public Property ean As String
    Public Property cfop As String
    Public Property preco_compra As String
    Public Property und_compra As String
    ''' <summary>
    ''' Nothing here ties fator_conversao to qtd_estoque_bruta or qtd_estoque_fator; each is set on
    ''' its own.
    ''' </summary>
    Public Property fator_conversao As String
    Public Property nao_visualizar As String
    Public Property qtd_estoque_bruta As String
    Public Property qtd_estoque_fator As String
    Public Property qtd_estoque_minima As String
    ''' <summary>
    ''' These numbered plano properties are separate fields, not a collection, so a fifth would need
    ''' a new property.
    ''' </summary>
    Public Property plano1_compras As String
    Public Property plano2_compras As String
    Public Property plano3_compras As String
    Public Property plano4_compras As String
    Public Property plano1_vendas As String
    Public Property plano2_vendas As String
    Public Property plano3_vendas As String
    Public Property plano4_vendas As String
    Public Property producao As String
    Public Property media_undcompra As String
    Public Property media_undvenda As String
    Public Property servico As String
    Public Property ecf_iat As String
    Public Property ecf_iptt As String
    Public Property origem_produto As String
    Public Property grupo_fiscal As String
    Public Property codigo_fiscal_servico As String
    Public Property descricao_fiscal_servico As String
    Public Property nao_controla_estoque As String
    Public Property dias_vencimento As String
    Public Property ext_ncm As String
    Public Property cfop_dentro As String
    Public Property cfop_fora As String
    Public Property cst_entrada As String
    Public Property cfop_entrada As String
    Public Property cobrar_servico As String

End Class
