' The slip manager's settlement of bank-returned slips: the next advance lot number, and the settlement that may first
' check the account is still open and keeps the mark of an advance-paid slip.
Partial Public Class cls_financeiro_livro_caixa
    Public Function GeraNumeroLote() As Long
        Return CLng(ConsultaMysqlParametros("select ifnull(max(cast(antecipada_lote as unsigned)),0)+1 as lote from gw_financeiro_contas where idloja=@p0", IdlojaCadastro).Rows(0)("lote"))
    End Function

    Public Function GravaBaixa(ByVal verificarCompensada As Boolean) As Boolean
        If verificarCompensada AndAlso ConsultaMysqlParametros("select id from gw_financeiro_contas where id=@p0 and compensado=1", DadosConta.NumeroConta).Rows.Count > 0 Then
            Throw New Exception("Conta nº " & DadosConta.NumeroConta & " já compensada,operação cancelada!")
        End If
        If DadosConta.ContaAntecipada Then ConsultaMysqlParametros("update gw_financeiro_contas set antecipada=1 where id=@p0", DadosConta.NumeroConta)
        Return GravaBaixa()
    End Function
End Class
