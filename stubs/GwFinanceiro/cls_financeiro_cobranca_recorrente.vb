' Stands in for the maker's GwFinanceiro.Operacoes.cls_financeiro_cobranca_recorrente: the monthly billing records of
' gw_sistema_manutencao, filtered by state, and a branch's charge linked to its master customer (id_master).
Namespace GwFinanceiro.Operacoes

    Public Class cls_financeiro_cobranca_recorrente

        Public Function FiltrarContasTodasRecorrentes(status As StatusCobrancaRecorrente) As DataTable
            Select Case status
                Case StatusCobrancaRecorrente.TodosAtivos : Return Cobrancas("m.excluido=0 and m.desativado=0")
                Case StatusCobrancaRecorrente.Ativos : Return Cobrancas("m.excluido=0 and m.desativado=0 and m.cobrar=1")
                Case StatusCobrancaRecorrente.Inativo : Return Cobrancas("m.excluido=0 and m.cobrar=0")
                Case StatusCobrancaRecorrente.Desativado : Return Cobrancas("m.excluido=0 and m.desativado=1")
                Case StatusCobrancaRecorrente.Excluido : Return Cobrancas("m.excluido=1")
                Case StatusCobrancaRecorrente.Vinculados : Return Cobrancas("m.excluido=0 and (m.id_master>0 or (select count(*) from gw_sistema_manutencao v where v.excluido=0 and v.id_master=m.codigo_cliente)>0)")
                Case Else : Return Cobrancas("1=1")
            End Select
        End Function

        Public Function FiltrarContasRecorrentesPorCodigoMaster(codigoMaster As Long) As DataTable
            Return Cobrancas("m.excluido=0 and m.id_master=@p0", codigoMaster)
        End Function

        ' The charges linked to no master, the master itself left out.
        Public Function FiltrarTodasNaoVincunladas(codigoMaster As Long) As DataTable
            Return Cobrancas("m.excluido=0 and m.id_master=0 and m.codigo_cliente<>@p0", codigoMaster)
        End Function

        Public Sub VincularCobranca(cobranca As gw_sistema_manutencao)
            Consulta("update gw_sistema_manutencao set id_master=@p0 where id=@p1", cobranca.id_master, cobranca.id)
        End Sub

        Public Sub DesvincularCobranca(cobranca As gw_sistema_manutencao)
            Consulta("update gw_sistema_manutencao set id_master=0 where id=@p0", cobranca.id)
        End Sub

        ' The records with possui_vinculo, True when other charges are linked to the customer.
        Private Function Cobrancas(condicao As String, ParamArray valores() As Object) As DataTable
            Dim tabela = Consulta("select m.*,(select count(*) from gw_sistema_manutencao v where v.excluido=0 and v.id_master=m.codigo_cliente) as vinculos" &
                " from gw_sistema_manutencao m where " & condicao & " order by m.fantasia", valores)
            tabela.Columns.Add("possui_vinculo", GetType(Boolean))
            For Each linha As DataRow In tabela.Rows
                linha("possui_vinculo") = CLng(linha("vinculos")) > 0
            Next
            Return tabela
        End Function

    End Class

End Namespace
