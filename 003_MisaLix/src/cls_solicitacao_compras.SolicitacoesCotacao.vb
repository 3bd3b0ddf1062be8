''' <summary>
''' The purchase requests as the quotation sees them: the items of a request taken into a
''' quotation, the requests a quotation served, and their closing when the quotation becomes orders.
''' Request numbers are unique across stores, so these filter on the number alone.
''' </summary>
Partial Public Class cls_solicitacao_compras

    ''' <summary>
    ''' The items of request numero_solicitacao that were finished and not yet quoted: code,
    ''' quantity, whether it was asked in sale units (und_selecionado), stock sector and number.
    ''' </summary>
    Public Function CarregaSolicitacoesProdutosCotacao() As DataTable
        Try
            Return ConsultaMysqlParametros("select numero_solicitacao,idloja,codigo_produto,descricao_produto,qtd,und_selecionado,setor_estoque,observacao from gw_compras_solicitacao where excluido=0 and finalizado=1 and cotato=0 and numero_solicitacao=@p0 order by id", numero_solicitacao)
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The requests served by quotation numero_cotacao, one row per request number.
    ''' </summary>
    Public Function CarregaSolicitacoesProdutosCotacaoFinalizados() As DataTable
        Try
            Return ConsultaMysqlParametros("select numero_solicitacao,idloja from gw_compras_solicitacao where excluido=0 and numero_cotacao=@p0 group by numero_solicitacao,idloja order by numero_solicitacao", numero_cotacao)
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closes, as served, every request line of quotation numero_cotacao when the quotation is
    ''' turned into orders, stamping who closed them and when.
    ''' </summary>
    Public Sub FinalizaSolicitacaoCotacao()
        Try
            ConsultaMysqlParametros("update gw_compras_solicitacao set cotato=1,finalizado=1,codigo_operador_cotato=@p0,nome_operador_cotato=@p1,datahora_cotato=@p2 where excluido=0 and numero_cotacao=@p3", CodigoUsuarioAbertura, If(NomeUsuarioAbertura, ""), ObterDataHoraPadraoMysql(), numero_cotacao)
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

End Class
