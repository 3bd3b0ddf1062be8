' The payments negotiated on a quotation (gw_financeiro_prelancamento): entered one by one, split into instalments,
' listed and removed; billing turns them into accounts.
Public Class cls_orcamento_pagamento
    Public Property IdLojaCadastro As String
    Public Property NumeroOrcamento As Double
    Public Property IdLancamento As String
    Public Property DescricaoPagamento As String
    Public Property TipoPagamento As String
    Public Property Valor As Decimal
    Public Property Porcentagem As Decimal
    Public Property FatorPagamento As String
    Public Property DataBase As Date
    Public Property ObsPagamento As String
    Public Property ValorPendente As Decimal

    ' One entry, or one per instalment a month apart when the factor is "Parcela" (Porcentagem holding their number).
    Public Sub GravaPagamento()
        Dim forma As New cls_cadastro_formas_recebimento With {.IdLojaCadastro = IdLojaCadastro, .DescricaoFormaRecebimento = DescricaoPagamento, .TipoFormaRecebimento = TipoPagamento}
        If Not forma.CarregaVariaveisFormaRecebimento(True) Then Throw New Exception("Forma de pagamento não encontrada,operação cancelada!")
        Dim parcelas As Integer = If(FatorPagamento = "Parcela", Math.Max(1, CInt(Porcentagem)), 1)
        If Valor * parcelas > ValorPendente + 0.01D Then Throw New Exception("Valor informado superior ao total pendente,operação cancelada!")
        For p As Integer = 0 To parcelas - 1
            ConsultaMysqlParametros("insert into gw_financeiro_prelancamento (idloja,numero_caixa,codigo_operador,nome_operador,datahora,numero_orcamento,data_base,id_especie,descricao_especie," &
                                    "tipo_especie,especie,taxa,valor,desconto,acrescimo,liquido,vencimento,plano1,plano2,plano3,plano4,id_banco,nome_banco,obs) values (@p0,@p1,@p2,@p3,now(),@p4,@p5,@p6,@p7,@p8,@p8," &
                                    "@p9,@p10,0,0,@p10,@p11,@p12,@p13,@p14,@p15,@p16,@p17,@p18)", IdLojaCadastro, NumeroCaixa, CodigoUsuarioAbertura, NomeUsuarioAbertura, NumeroOrcamento, DataBase.Date,
                                    Val(forma.IdFormaRecebimento), DescricaoPagamento, TipoPagamento, If(IsNumeric(forma.TaxaDesconto), CDbl(forma.TaxaDesconto), 0), Valor, DataBase.Date.AddDays(Val(forma.DiasRecebimentos)).AddMonths(p),
                                    forma.Plano1, forma.Plano2, forma.Plano3, forma.Plano4, Val(forma.IdBanco), forma.Banco, If(ObsPagamento, ""))
        Next
    End Sub

    Public Sub ExcluiPagametoLancado()
        ConsultaMysqlParametros("update gw_financeiro_prelancamento set excluido=1,codigo_operador=@p2,nome_operador=@p3,datahora=now() where excluido=0 and finalizado=0 and idloja=@p0 and id=@p1",
                                IdLojaCadastro, IdLancamento, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub

    ' The entries of the quotation; for the printed quotation also their due dates.
    Public Function CarregaListaPagamentoLancado(relatorio As Boolean) As DataTable
        Return ConsultaMysqlParametros("select descricao_especie as `Descrição`,tipo_especie as `Tipo`,liquido as `Valor`,id" & If(relatorio, ",vencimento as `Vencimento`,obs as `Observação`", "") &
                                       " from gw_financeiro_prelancamento where excluido=0 and idloja=@p0 and numero_orcamento=@p1 order by vencimento,id", IdLojaCadastro, NumeroOrcamento)
    End Function

    ' The entries not billed yet, as finishing the quotation checks them.
    Public Function CarregaListaPagamentoLancadoConfirmacao() As DataTable
        Return ConsultaMysqlParametros("select descricao_especie as `Descrição`,tipo_especie as `Tipo`,liquido as `Valor`,id from gw_financeiro_prelancamento where excluido=0 and finalizado=0" &
                                       " and idloja=@p0 and numero_orcamento=@p1 order by vencimento,id", IdLojaCadastro, NumeroOrcamento)
    End Function

    Public Function ObterTotalPagamentoLancado() As Decimal
        Return CarregaListaPagamentoLancado(False).AsEnumerable.Sum(Function(r) CDec(r("Valor")))
    End Function

    Public Function ObterTotalPagamentoLancadoConfirmacao() As Decimal
        Return CarregaListaPagamentoLancadoConfirmacao().AsEnumerable.Sum(Function(r) CDec(r("Valor")))
    End Function
End Class
