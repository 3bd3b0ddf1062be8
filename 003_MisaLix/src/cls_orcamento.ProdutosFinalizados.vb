' Queries the gw_orcamento table for the store in _idLojaCadastro and returns the results as
' DataTables built by RealizaConecaoMysqlDataTable. Each query is assembled as a string from class
' fields, so those fields must be set before any method here is called: _numeroOrcamento for the
' product loaders, and _opcaoProcura, _criterioProcura, _dataInicial and _dataFinal for the budget
' search. The three product loaders differ only in their servico_softwaregw filter and column
' list. CarregaOrcamentoFinalizado combines a situation filter with one search option.
' GeraNumeroTransferencia hands out sequential numbers per cash register through a helper table.
Imports System.Data.Odbc
Imports MySql.Data.MySqlClient
Partial Public Class cls_orcamento


    ''' <summary>
    ''' Returns the non-deleted lines of the current budget that have servico_softwaregw=1. Grouping
    ''' by codigo_produto merges repeated lines of one product into a single row, and total_geral
    ''' sums total_produto plus valor_ipi over those lines: lines of 100+10 and 50+5 give 165.
    ''' </summary>
    Public Function CarregaProdutoLancamentoManutencaoGwRelatorio() As DataTable
        Try


            Return RealizaConecaoMysqlDataTable("select gw_check,codigo_produto,descricao,valor_unitario,qtd,und,subtotal,desconto,acrescimo,total_produto,valor_ipi,(sum(total_produto) + sum(valor_ipi)) as total_geral,grupo,subgrupo,descricao_produto,imagem from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "' and servico_softwaregw=1 group by codigo_produto order by id asc")

        Catch ex As Exception
            ' The caller gets a new Exception that carries only the original message text.
            Throw New Exception(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Same query as the one above but with servico_softwaregw=0, so the two reports split a
    ''' budget's lines into two disjoint sets.
    ''' </summary>
    Public Function CarregaProdutoLancamentoRelatorio() As DataTable
        Try


            Return RealizaConecaoMysqlDataTable("select gw_check,codigo_produto,descricao,valor_unitario,qtd,und,subtotal,desconto,acrescimo,total_produto,valor_ipi,(sum(total_produto) + sum(valor_ipi)) as total_geral,grupo,subgrupo,descricao_produto,imagem from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "' and servico_softwaregw=0 group by codigo_produto order by id asc")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    Public Function CarregaProdutoLancamento() As DataTable
        Try
            ' No servico_softwaregw filter, so both kinds of line come back; numero_serie and
            ' tipo_produto are added for the launch screen.
            Return RealizaConecaoMysqlDataTable("select numero_serie,gw_check,codigo_produto,descricao,valor_unitario,qtd,und,subtotal,desconto,acrescimo,total_produto,valor_ipi,(sum(total_produto) + sum(valor_ipi)) as total_geral,grupo,subgrupo,descricao_produto,imagem,tipo_produto from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "' group by codigo_produto order by id asc")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Lists budgets, one row per numero_orcamento with summed totals, filtered by situation and by
    ''' the search option in _opcaoProcura. It defaults to finalized budgets whether or not they are
    ''' invoiced.
    ''' </summary>
    Public Function CarregaOrcamentoFinalizado(Optional ByVal faturamentoRealizado As OrcamentoSituacao = OrcamentoSituacao.FINALIZADO) As DataTable
        Try
            Dim selecao As String = ""
            selecao = "codigo_cliente,selecao,nome_operador_faturado,financeiro_datafinalizado,previsao_entrega,numero_orcamento,fantasia,razao,cnpj,nome_vendedor,datahora,data_base,sum(total_produto)as total_produto,sum(valor_ipi) as valor_ipi,sum(total_geral) as total_geral"

            Dim auxFaturado As String = ""
            Dim auxFinalizado As String = ""

            ' Builds two fragments that are appended right after the idloja condition:
            ' auxFinalizado for the finalizado flags and any seller restriction, and auxFaturado
            ' for financeiro_finalizado. A situation not listed here leaves both empty, so no
            ' situation filter is applied.
            Select Case CInt(faturamentoRealizado)
                Case OrcamentoSituacao.FINALIZADOFATURADO
                    auxFaturado &= " and financeiro_finalizado=1"
                    auxFinalizado &= " and finalizado=1"
                Case OrcamentoSituacao.FINALIZADONAOFATURADO
                    auxFaturado &= " and financeiro_finalizado=0"
                    auxFinalizado &= " and finalizado=1"
                Case OrcamentoSituacao.NAOFINALIZADO
                    auxFaturado &= " and financeiro_finalizado=0"
                    auxFinalizado &= " and finalizado=0"

                    If VerificaPermissaoUsuario(PerfildoOperadorLogado, "orcamento_visualizartodos") = False Then

                        auxFinalizado &= " and codigo_vendedor='" & CodigoUsuarioAbertura & "'"

                    End If
                Case OrcamentoSituacao.FINALIZADO
                    auxFaturado = ""
                    auxFinalizado &= " and finalizado=1"
                Case OrcamentoSituacao.TODOS
                    auxFaturado &= ""
                    auxFinalizado &= " and finalizado=1"

                    If VerificaPermissaoUsuario(PerfildoOperadorLogado, "orcamento_visualizartodos") = False Then
                        auxFinalizado &= " and codigo_vendedor='" & CodigoUsuarioAbertura & "'"
                    End If
                ' Finalized budgets whose orcamento_finalizado flag is still 0, with no invoicing
                ' filter.
                Case OrcamentoSituacao.FINALIZADOEMABERTO
                    auxFaturado = ""
                    auxFinalizado &= " and finalizado=1 and orcamento_finalizado=0"

            End Select

            ' The criterion is escaped and a Nothing value becomes empty. With an empty criterion,
            ' the LIKE branches use '%%' and match any non-null value, while the exact-match
            ' branches match only empty columns.
            Dim criterio As String = MySqlHelper.EscapeString(If(_criterioProcura, ""))

            ' Options are compared with the literal labels shown in the UI. A label that matches
            ' none of them falls to Case Else, which returns every budget passing the situation
            ' filter.
            Select Case _opcaoProcura
                Case Is = "Data Previsão" 'previsao_entrega
                    ' The typed text is treated as a single day. It overwrites _dataInicial and
                    ' _dataFinal, and these values stay in the fields for later calls.
                    If IsDate(_criterioProcura) = False Then
                        Throw New Exception("Data informada inválida!")
                    Else
                        _dataInicial = _criterioProcura
                        _dataFinal = _criterioProcura
                    End If


                    Return RealizaConecaoMysqlDataTable("select " & selecao & " from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "'" & auxFinalizado & auxFaturado & " and previsao_entrega>='" & FormataDataMysql(_dataInicial) & "' and previsao_entrega<='" & FormataDataMysql(_dataFinal) & "' group by numero_orcamento order by numero_orcamento desc")
                Case Is = "Nº Série"
                    Return RealizaConecaoMysqlDataTable("select " & selecao & " from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "'" & auxFinalizado & auxFaturado & " and numero_serie like '%" & criterio & "%' group by numero_orcamento order by numero_orcamento desc")
                Case Is = "Nome Fantasia"
                    Return RealizaConecaoMysqlDataTable("select " & selecao & " from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "'" & auxFinalizado & auxFaturado & " and fantasia like '%" & criterio & "%' group by numero_orcamento order by numero_orcamento desc")
                Case Is = "Razão Social"
                    Return RealizaConecaoMysqlDataTable("select " & selecao & " from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "'" & auxFinalizado & auxFaturado & " and razao like '%" & criterio & "%' group by numero_orcamento order by numero_orcamento desc")
                Case Is = "Nº Orçamento"
                    Return RealizaConecaoMysqlDataTable("select " & selecao & " from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "'" & auxFinalizado & auxFaturado & " and numero_orcamento='" & criterio & "' group by numero_orcamento order by numero_orcamento desc")
                Case Is = "Consultor"
                    Return RealizaConecaoMysqlDataTable("select " & selecao & " from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "'" & auxFinalizado & auxFaturado & " and nome_vendedor like '%" & criterio & "%' group by numero_orcamento order by numero_orcamento desc")
                Case Is = "Operador Financeiro"
                    Return RealizaConecaoMysqlDataTable("select " & selecao & " from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "'" & auxFinalizado & auxFaturado & " and nome_operador_faturado like '%" & criterio & "%' group by numero_orcamento order by numero_orcamento desc")
                Case Is = "Data Operação"
                    ' Filters on data_orcamento, which is not in the select list. The inclusive
                    ' range comes from _dataInicial and _dataFinal, not from the criterion.
                    Return RealizaConecaoMysqlDataTable("select " & selecao & " from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "'" & auxFinalizado & auxFaturado & " and data_orcamento>='" & FormataDataMysql(_dataInicial) & "' and data_orcamento<='" & FormataDataMysql(_dataFinal) & "' group by numero_orcamento order by numero_orcamento desc")

                Case Is = "Data Competência"
                    Return RealizaConecaoMysqlDataTable("select " & selecao & " from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "'" & auxFinalizado & auxFaturado & " and data_base>='" & FormataDataMysql(_dataInicial) & "' and data_base<='" & FormataDataMysql(_dataFinal) & "' group by numero_orcamento order by numero_orcamento desc")

                Case Is = "Data Faturado"
                    Return RealizaConecaoMysqlDataTable("select " & selecao & " from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "'" & auxFinalizado & auxFaturado & " and financeiro_datafinalizado>='" & FormataDataMysql(_dataInicial) & "' and financeiro_datafinalizado<='" & FormataDataMysql(_dataFinal) & "' group by numero_orcamento order by numero_orcamento desc")
                Case Is = "Cpf/Cnpj"
                    Return RealizaConecaoMysqlDataTable("select " & selecao & " from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "'" & auxFinalizado & auxFaturado & " and cnpj='" & criterio & "' group by numero_orcamento order by numero_orcamento desc")

                Case Is = "Data Competência e Cliente"
                    ' Applies the competence date range and also requires an exact codigo_cliente
                    ' taken from the criterion.
                    Return RealizaConecaoMysqlDataTable("select " & selecao & " from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "'" & auxFinalizado & auxFaturado & " and data_base>='" & FormataDataMysql(_dataInicial) & "' and data_base<='" & FormataDataMysql(_dataFinal) & "' and codigo_cliente='" & criterio & "' group by numero_orcamento order by numero_orcamento desc")

                Case Else
                    Return RealizaConecaoMysqlDataTable("select " & selecao & " from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "'" & auxFinalizado & auxFaturado & " group by numero_orcamento order by numero_orcamento desc")
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    
    ''' <summary>
    ''' Inserts a row for NumeroCaixa and reads back that register's ids newest first, so row 0
    ''' holds the number just issued. Older rows for the same register are then deleted, so each
    ''' register keeps only its latest row. For example, if ids 7 and 12 exist for a register, the
    ''' method returns 12 and deletes 7. The id is returned as a Double through implicit conversion.
    ''' </summary>
    Private Function GeraNumeroTransferencia() As Double
        Try
            Dim tabelaTransferencia As DataTable = New DataTable


            RealizaConecaoMysqlDataTable("insert into gw_orcamento_transferencia_numero (numero_caixa) values ('" & NumeroCaixa & "')")
            tabelaTransferencia = RealizaConecaoMysqlDataTable("select id from gw_orcamento_transferencia_numero where numero_caixa='" & NumeroCaixa & "' order by id desc")

            If tabelaTransferencia.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("delete from gw_orcamento_transferencia_numero where numero_caixa='" & NumeroCaixa & "' and id<'" & tabelaTransferencia.Rows(0)("id") & "'")

                Return tabelaTransferencia.Rows(0)("id")
            Else
                ' Reached only when the read-back finds no row for the register, in which case no
                ' number is returned.
                Throw New Exception("Não foi possível gerar o numero do orçamento,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
