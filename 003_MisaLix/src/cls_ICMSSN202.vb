''' <summary>
''' Linha de ICMS do item da nota (gw_nota_icms) para os CSOSN do Simples Nacional que o cadastro grava
''' além do 101/102/201: 202/203 (ST sem crédito), 500 (cobrado antes por ST) e 900 (outros).
''' </summary>
Public MustInherit Class cls_ICMSSN_nota
    Public Property orig As String
    Public Property CSOSN As String
    Public Property CST As String
    Public Property GrupoIcms As String
    Public Property NumeroControle As Double
    Public Property NumeroOrcamento As Double
    Public Property DataEmissao As DateTime
    Public Property CodigoProduto As Double
    Public Property IdLojaCadastro As Double
    Public Property DescricaoProduto As String

    ''' <summary>Id da linha do produto na nota, criada quando falta.</summary>
    Protected Function LinhaNota() As Double
        Dim sql As String = "select id from gw_nota_icms where excluido=0 and idloja=@p0 and numero_controle=@p1 and codigo_produto=@p2"
        If ConsultaMysqlParametros(sql, IdLojaCadastro, NumeroControle, CodigoProduto).Rows.Count = 0 Then
            ConsultaMysqlParametros("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values (@p0,@p1,@p2,@p3,@p4,@p5)",
                                    IdLojaCadastro, NumeroCaixa, CodigoUsuarioAbertura, NomeUsuarioAbertura, NumeroControle, CodigoProduto)
        End If
        Return ConsultaMysqlParametros(sql, IdLojaCadastro, NumeroControle, CodigoProduto).Rows(0)("id")
    End Function

    ''' <summary>Grava os dados comuns e os campos do grupo (prefixo da coluna, ex. "500").</summary>
    Protected Sub GravaLinha(ByVal grupo As String, ByVal ParamArray campos() As Object)
        Dim id As Double = LinhaNota()
        ConsultaMysqlParametros("update gw_nota_icms set datahora=now(),data_base=@p1,numero_orcamento=@p2,descricao=@p3,grupo_icms=@p4,vBC=0,valor_icms=0," & grupo & "_orig=@p5 where id=@p0",
                                id, DataEmissao.Date, NumeroOrcamento, DescricaoProduto, GrupoIcms, orig)
        For i As Integer = 0 To campos.Length - 1 Step 2
            ConsultaMysqlParametros("update gw_nota_icms set " & grupo & "_" & campos(i) & "=@p1 where id=@p0", id, campos(i + 1))
        Next
    End Sub
End Class

Public Class cls_ICMSSN202
    Inherits cls_ICMSSN_nota
    Public Property pMVAST As Double
    Public Property pRedBCST As Double
    Public Property pICMSST As Double
    Public Property ValorBC As Decimal
    ''' <summary>True grava no grupo 202, False no 203 (a mesma conta).</summary>
    Public Property Grupo202 As Boolean = True

    Public Sub GravaImposto()
        Dim bcSt As Double = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(ValorBC, pMVAST)) + ValorBC
        bcSt -= FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(bcSt, pRedBCST))
        Dim icmsSt As Double = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(bcSt, pICMSST)) - FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(ValorBC, pICMSST))
        GravaLinha(IIf(Grupo202, "202", "203"), "pmvast", pMVAST, "predbcst", pRedBCST, "vbcst", bcSt, "picmsst", pICMSST, "vicmsst", icmsSt)
    End Sub
End Class

Public Class cls_ICMSSN500
    Inherits cls_ICMSSN_nota
    Public Sub GravaImposto()
        GravaLinha("500", "csosn", CSOSN)
    End Sub
End Class

Public Class cls_ICMSSN900
    Inherits cls_ICMSSN_nota
    Public Sub GravaImposto()
        GravaLinha("900", "csosn", CSOSN)
    End Sub
End Class

''' <summary>Grupo de ICMS ST do item (campo de cls_nfe_impostos).</summary>
Public Class cls_ICMSST
End Class
