' Builds the display grids for a cash-closing reconciliation: table transfers, cancelled counter
' orders, and a per-order audit summary. Every query is scoped to the instance's _idLojaCadastro
' and _numeroFechamento values, so both must be set before any method is called. Each method reads
' raw MySQL rows through RealizaConecaoMysqlDataTable and copies selected fields into a freshly
' built DataTable whose column captions are meant for display. All interpolated values pass
' through EscapaValorSql. On any error, only the message is rethrown, without the original
' exception type or stack trace.
Imports MySql.Data.MySqlClient

Partial Public Class cls_financeiro_conciliacao_caixa


   
    ''' <summary>
    ''' Declared without an As clause, so callers receive the DataTable typed as Object. It lists
    ''' the gw_trans_mesas transfer rows for the current store and closing number.
    ''' </summary>
    Public Function CarregaInformacoesTransferencia()
        Try

            Dim dataTable As New DataTable
            Dim dataTableGradeTrans As New DataTable
            ' Column order here must match the argument order in the Rows.Add call below, because
            ' Rows.Add fills columns by position, not by name.
            dataTableGradeTrans.Columns.Add("Código", GetType(Double))
            dataTableGradeTrans.Columns.Add("Descrição", GetType(String))
            dataTableGradeTrans.Columns.Add("V.Unitário", GetType(Double))
            dataTableGradeTrans.Columns.Add("Qtd", GetType(Double))
            dataTableGradeTrans.Columns.Add("Total", GetType(Double))
            dataTableGradeTrans.Columns.Add("Nº Origem", GetType(Double))
            dataTableGradeTrans.Columns.Add("Nº Destino", GetType(Double))
            dataTableGradeTrans.Columns.Add("Operador Caixa", GetType(String))
            dataTableGradeTrans.Columns.Add("Gerente", GetType(String))
            dataTableGradeTrans.Columns.Add("Data", GetType(String))
            dataTableGradeTrans.Columns.Add("Período", GetType(String))
            dataTableGradeTrans.Columns.Add("Nº Pedido", GetType(Double))
            ' The closing number is matched against numero_abertura in this table, not
            ' numero_fechamento.
            dataTable = RealizaConecaoMysqlDataTable("select * from gw_trans_mesas where idloja='" & EscapaValorSql(_idLojaCadastro) & "' and numero_abertura='" & EscapaValorSql(_numeroFechamento) & "'")

            ' When no rows match, the method returns the grid with its twelve columns and no rows.
            If dataTable.Rows.Count > 0 Then
                For index = 0 To dataTable.Rows.Count - 1
                    ' Each value is converted to its target column's type on insert, so a
                    ' non-numeric mesa_origem or numero_pedido would raise an error here and be
                    ' rethrown as a plain Exception.
                    dataTableGradeTrans.Rows.Add(dataTable.Rows(index)("codigo_produto"), dataTable.Rows(index)("descricao_produto"), dataTable.Rows(index)("unitario"), dataTable.Rows(index)("qtd"),
                                                 dataTable.Rows(index)("total"), dataTable.Rows(index)("mesa_origem"), dataTable.Rows(index)("mesa_destino"), dataTable.Rows(index)("nome_operador"),
                                                 dataTable.Rows(index)("nome_gerente"), dataTable.Rows(index)("datahora"), dataTable.Rows(index)("periodo"), dataTable.Rows(index)("numero_pedido"))

                Next
            End If

            Return dataTableGradeTrans

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Lists the gw_balcao_cancelado rows for the current store and closing, in the same
    ''' copy-into-grid pattern as the transfer grid.
    ''' </summary>
    Public Function CarregaInformacoesBalcaoDesistencia() As DataTable
        Try

            Dim dataTable As New DataTable
            Dim dataTableGradeBal As New DataTable
            dataTableGradeBal.Columns.Add("Código", GetType(Double))
            dataTableGradeBal.Columns.Add("Descrição", GetType(String))
            dataTableGradeBal.Columns.Add("Valor Unitário", GetType(Double))
            dataTableGradeBal.Columns.Add("Qtd", GetType(Double))
            dataTableGradeBal.Columns.Add("Total", GetType(Double))
            dataTableGradeBal.Columns.Add("Nº Pedido", GetType(Double))
            dataTableGradeBal.Columns.Add("Data", GetType(String))
            dataTableGradeBal.Columns.Add("Operador Caixa", GetType(String))
            dataTableGradeBal.Columns.Add("Gerente", GetType(String))
            ' Unlike the transfer query, this table is filtered on numero_fechamento.
            dataTable = RealizaConecaoMysqlDataTable("select * from gw_balcao_cancelado where idloja='" & EscapaValorSql(_idLojaCadastro) & "' and numero_fechamento='" & EscapaValorSql(_numeroFechamento) & "'")

            If dataTable.Rows.Count > 0 Then
                For index = 0 To dataTable.Rows.Count - 1
                    ' The nine arguments follow the column order defined above, for example
                    ' numero_pedido goes into "Nº Pedido" and datahora into "Data".
                    dataTableGradeBal.Rows.Add(dataTable.Rows(index)("codigo_produto"), dataTable.Rows(index)("descricao_produto"), dataTable.Rows(index)("valor_unitario"), dataTable.Rows(index)("qtd"),
                                                 dataTable.Rows(index)("total"), dataTable.Rows(index)("numero_pedido"), dataTable.Rows(index)("datahora"), dataTable.Rows(index)("nome_operador"),
                                                 dataTable.Rows(index)("nome_gerente"))

                Next
            End If

            Return dataTableGradeBal

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Produces one summary row per non-deleted, non-BALCAO order in the closing, with five
    ''' per-order counts taken from related tables. It runs five count queries for each order, so a
    ''' closing with 40 orders costs 201 queries in total. The optional utilitarioBase is used only
    ''' for progress reporting.
    ''' </summary>
    Public Function CarregaInformacoesGerenteVirtual(Optional utilitarioBase As cls_utilitarios = Nothing) As DataTable
        Try
            ' These counters are fully reassigned for each order before the row is added, so no
            ' value carries over from one order to the next.
            Dim controleVenda As Double = 0
            Dim controleExpedicao As Double = 0
            Dim controleTransferencia As Double = 0
            Dim controleExclusao As Double = 0
            Dim controleDesconto As Double = 0

            Dim dataTableDefault As New DataTable
            Dim dataTable As New DataTable
            dataTable.Columns.Add("Módulo", GetType(String))
            dataTable.Columns.Add("Nº Ctrl", GetType(Double))
            dataTable.Columns.Add("Fechamentos", GetType(Double))
            dataTable.Columns.Add("Expedição", GetType(Double))
            dataTable.Columns.Add("Transferência", GetType(Double))
            dataTable.Columns.Add("Excluídos", GetType(Double))
            dataTable.Columns.Add("Descontos", GetType(Double))
            dataTable.Columns.Add("Nº Pedido", GetType(Double))
            Dim dataTableFechamento As New DataTable

            ' Rows are ordered by numero_pedido ascending, and the output grid keeps that order.
            dataTableDefault = RealizaConecaoMysqlDataTable("select * from gw_recebimento_mov where excluido=0 and idloja='" & EscapaValorSql(_idLojaCadastro) & "' and numero_abertura='" & EscapaValorSql(_numeroFechamento) & "' and modulo<>'BALCAO' order by numero_pedido asc")
            If dataTableDefault.Rows.Count > 0 Then
                For i = 0 To dataTableDefault.Rows.Count - 1
                    ' Progress reporting is skipped when no utilitario was passed.
                    If Not IsNothing(utilitarioBase) Then
                        ' Reports the total and the 1-based position; with 40 orders, the first
                        ' pass reports 1 of 40 and the last reports 40 of 40.
                        utilitarioBase.BarraProgressoEditaValor(dataTableDefault.Rows.Count, i + 1, "Analisando venda aguarde...")
                    End If
                    ' Counts closed-table records for this order. An empty result or a NULL total
                    ' falls back to 0 and feeds the "Fechamentos" column.
                    dataTableFechamento = RealizaConecaoMysqlDataTable("select count(id) as total from gw_fechadas_mesas where idloja='" & EscapaValorSql(_idLojaCadastro) & "' and numero_pedido='" & EscapaValorSql(dataTableDefault.Rows(i)("numero_pedido")) & "' and numero_abertura='" & EscapaValorSql(_numeroFechamento) & "'")
                    If dataTableFechamento.Rows.Count > 0 Then
                        If Not IsDBNull(dataTableFechamento.Rows(0)("total")) Then
                            controleVenda = dataTableFechamento.Rows(0)("total")
                        Else
                            controleVenda = 0
                        End If
                    Else
                        controleVenda = 0
                    End If

                    ' Counts printed fiscal coupons for the order. This table is keyed on
                    ' numero_fechamento, and the count becomes "Expedição".
                    dataTableFechamento = RealizaConecaoMysqlDataTable("select count(id) as total from gw_cupomfiscal_impresso where idloja='" & EscapaValorSql(_idLojaCadastro) & "' and numero_pedido='" & EscapaValorSql(dataTableDefault.Rows(i)("numero_pedido")) & "' and numero_fechamento='" & EscapaValorSql(_numeroFechamento) & "'")
                    If dataTableFechamento.Rows.Count > 0 Then
                        If Not IsDBNull(dataTableFechamento.Rows(0)("total")) Then
                            controleExpedicao = dataTableFechamento.Rows(0)("total")
                        Else
                            controleExpedicao = 0
                        End If
                    Else
                        controleExpedicao = 0
                    End If

                    ' Counts transfer records for this order in gw_trans_mesas, the same table
                    ' that the transfer grid reads.
                    dataTableFechamento = RealizaConecaoMysqlDataTable("select count(id) as total from gw_trans_mesas where idloja='" & EscapaValorSql(_idLojaCadastro) & "' and numero_pedido='" & EscapaValorSql(dataTableDefault.Rows(i)("numero_pedido")) & "' and numero_abertura='" & EscapaValorSql(_numeroFechamento) & "'")
                    If dataTableFechamento.Rows.Count > 0 Then
                        If Not IsDBNull(dataTableFechamento.Rows(0)("total")) Then
                            controleTransferencia = dataTableFechamento.Rows(0)("total")
                        Else
                            controleTransferencia = 0
                        End If
                    Else
                        controleTransferencia = 0
                    End If

                    ' Counts excluded-product records for the order, which become "Excluídos".
                    dataTableFechamento = RealizaConecaoMysqlDataTable("select count(id) as total from gw_produtos_excluidos where idloja='" & EscapaValorSql(_idLojaCadastro) & "' and numero_pedido='" & EscapaValorSql(dataTableDefault.Rows(i)("numero_pedido")) & "' and numero_abertura='" & EscapaValorSql(_numeroFechamento) & "'")
                    If dataTableFechamento.Rows.Count > 0 Then
                        If Not IsDBNull(dataTableFechamento.Rows(0)("total")) Then
                            controleExclusao = dataTableFechamento.Rows(0)("total")
                        Else
                            controleExclusao = 0
                        End If
                    Else
                        controleExclusao = 0
                    End If

                    ' Counts product-discount records for the order, which become "Descontos".
                    dataTableFechamento = RealizaConecaoMysqlDataTable("select count(id) as total from gw_desconto_produto where idloja='" & EscapaValorSql(_idLojaCadastro) & "' and numero_pedido='" & EscapaValorSql(dataTableDefault.Rows(i)("numero_pedido")) & "' and numero_abertura='" & EscapaValorSql(_numeroFechamento) & "'")
                    If dataTableFechamento.Rows.Count > 0 Then
                        If Not IsDBNull(dataTableFechamento.Rows(0)("total")) Then
                            controleDesconto = dataTableFechamento.Rows(0)("total")
                        Else
                            controleDesconto = 0
                        End If
                    Else
                        controleDesconto = 0
                    End If
                    ' "Nº Ctrl" shows the order number for DELIVERY rows and the table number for
                    ' all other modules. For example, a DELIVERY order 57 shows 57, while another
                    ' module's row with mesa 12 shows 12. IIf evaluates both mesa and
                    ' numero_pedido whichever branch is chosen.
                    dataTable.Rows.Add(dataTableDefault.Rows(i)("modulo"), IIf(dataTableDefault.Rows(i)("modulo") = "DELIVERY", dataTableDefault.Rows(i)("numero_pedido"), dataTableDefault.Rows(i)("mesa")),
                                       controleVenda, controleExpedicao, controleTransferencia, controleExclusao, controleDesconto, dataTableDefault.Rows(i)("numero_pedido"))

                Next

            End If


            ' Drops the references to the intermediate tables; only the summary grid is returned.
            dataTableDefault = Nothing
            dataTableFechamento = Nothing

            Return dataTable

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Returns an empty string for Nothing or DBNull. Any other value is converted with CStr and
    ''' escaped by MySqlHelper.EscapeString before it is placed inside single quotes in the queries
    ''' above. For example, a numeric numero_pedido such as 57 becomes "57".
    ''' </summary>
    Private Shared Function EscapaValorSql(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(CStr(valor))
    End Function

End Class
