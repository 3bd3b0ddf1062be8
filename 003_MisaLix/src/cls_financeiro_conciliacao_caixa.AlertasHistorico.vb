' Builds the DataTables behind a cash-closing reconciliation screen from MySQL queries scoped to
' the store id held in _idLojaCadastro. CarregaInformacoesAlertas takes one order number within
' the closing in _numeroFechamento and gathers a single parent row plus six detail tables:
' closings, printed receipts, table transfers, deleted items, discounts and payments. These are
' linked in one DataSet by order number. ConsultaHistoricoFechamento lists reconciliation records
' by closing number, by cash base date or by reconciliation date, using either a single date or
' the range in _dataInicial and _dataFinal. Both methods send SQL text to
' RealizaConecaoMysqlDataTable and rethrow any failure as a plain Exception carrying only the
' message.
Imports Newtonsoft.Json
Imports MySql.Data.MySqlClient
Partial Public Class cls_financeiro_conciliacao_caixa
    ''' <summary>
    ''' Start of the inclusive range used by ConsultaHistoricoFechamento when porPeriodo is True;
    ''' like _dataFinal it goes to FormataDataMysql without an IsDate check, so both must hold dates
    ''' before such a call.
    ''' </summary>
    Dim _dataInicial As String
    Dim _dataFinal As String
    ''' <summary>
    ''' Returns the one-row Alerta table for NumeroPedido; the six detail tables stay reachable
    ''' through the returned table's DataSet and ChildRelations, each relation named after its child
    ''' table, so callers read details with GetChildRows.
    ''' </summary>
    Public Function CarregaInformacoesAlertas(NumeroPedido As String) As DataTable
        Try
            Dim TblConsulta As New DataTable
            Dim TblAlertas As New DataTable("Alerta")
            Dim TblFechamentos As New DataTable("Fechamentos")
            Dim TblExpedicao As New DataTable("Expedição")
            Dim TblTransferencia As New DataTable("Transferência")
            Dim TblExcluidos As New DataTable("Excluídos")
            Dim TblDesconto As New DataTable("Desconto")
            Dim TblRecebimento As New DataTable("Recebimento")
            Dim DtsCupom As New DataSet
            ' Every value spliced into the SQL below is escaped once here, with Nothing replaced
            ' before escaping; the same three escaped values scope all seven queries to this
            ' store, order and closing.
            Dim NumeroPedidoSql As String = MySqlHelper.EscapeString(If(NumeroPedido, ""))
            Dim IdLojaSql As String = MySqlHelper.EscapeString(If(_idLojaCadastro, ""))
            Dim NumeroFechamentoSql As String = MySqlHelper.EscapeString(If(_numeroFechamento, ""))
            TblAlertas.Columns.Add("Nº Pedido", GetType(Double))
            TblAlertas.Columns.Add("Módulo", GetType(String))
            TblAlertas.Columns.Add("Nº Ctrl", GetType(Double))

            ' limit 0,1 keeps only the first matching gw_recebimento_mov row, which supplies the
            ' module and the control number for the parent row.
            TblConsulta = RealizaConecaoMysqlDataTable("select numero_pedido,modulo,mesa from gw_recebimento_mov where idloja='" & IdLojaSql & "' and numero_pedido='" & NumeroPedidoSql & "' and numero_abertura='" & NumeroFechamentoSql & "' limit 0,1")
            If TblConsulta.Rows.Count > 0 Then
                ' Nº Pedido is typed Double, so NumeroPedido must parse as a number or Rows.Add
                ' throws. IIf evaluates both branches, so numero_pedido and mesa are both read for
                ' every module. A DELIVERY order uses its own order number as control number; any
                ' other module with mesa 12 gives Nº Ctrl 12.
                TblAlertas.Rows.Add(NumeroPedido, TblConsulta.Rows(0).Item("modulo"), IIf(TblConsulta.Rows(0).Item("modulo") = "DELIVERY", TblConsulta.Rows(0).Item("numero_pedido"), TblConsulta.Rows(0).Item("mesa")))
            Else
                ' Without this parent row the details have nothing to relate to, so the whole load
                ' stops; the Catch below passes this message on unchanged.
                Throw New Exception("Não foi possível selecionar o cupom,operação cancelada!")
            End If
            TblFechamentos.Columns.Add("Nº Pedido", GetType(Double))
            TblFechamentos.Columns.Add("Operador", GetType(String))
            TblFechamentos.Columns.Add("Data", GetType(String))
            TblFechamentos.Columns.Add("Qtd Pessoa", GetType(Double))
            TblFechamentos.Columns.Add("Total Produto", GetType(Double))
            TblFechamentos.Columns.Add("Serviço", GetType(Double))
            TblFechamentos.Columns.Add("Desconto", GetType(Double))
            TblFechamentos.Columns.Add("Líquido", GetType(Double))


            ' One order can have several closing rows; ordering by id keeps them in ascending id
            ' order in the Fechamentos table.
            TblConsulta = RealizaConecaoMysqlDataTable("select * from gw_fechadas_mesas where idloja='" & IdLojaSql & "' and numero_pedido='" & NumeroPedidoSql & "' and numero_abertura='" & NumeroFechamentoSql & "' order by id asc")
            If TblConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To TblConsulta.Rows.Count - 1
                    TblFechamentos.Rows.Add(TblConsulta.Rows(i).Item("numero_pedido"), TblConsulta.Rows(i).Item("nome_operador"), TblConsulta.Rows(i).Item("datahora"), TblConsulta.Rows(i).Item("qtd_pessoas"), TblConsulta.Rows(i).Item("total_produto"), TblConsulta.Rows(i).Item("servico"), TblConsulta.Rows(i).Item("desconto"), TblConsulta.Rows(i).Item("liquido"))
                Next
            End If
            TblExpedicao.Columns.Add("Nº Pedido", GetType(Double))
            TblExpedicao.Columns.Add("Operador", GetType(String))
            TblExpedicao.Columns.Add("Data", GetType(String))
            TblExpedicao.Columns.Add("Excluído", GetType(String))


            ' This table is filtered on numero_fechamento rather than numero_abertura, but it
            ' receives the same _numeroFechamento value as the other queries.
            TblConsulta = RealizaConecaoMysqlDataTable("select * from gw_cupomfiscal_impresso where idloja='" & IdLojaSql & "' and numero_pedido='" & NumeroPedidoSql & "' and numero_fechamento='" & NumeroFechamentoSql & "'")
            If TblConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To TblConsulta.Rows.Count - 1
                    ' SIM is shown only when excluido compares equal to "1"; any other value, such
                    ' as 0, shows NÃO.
                    TblExpedicao.Rows.Add(TblConsulta.Rows(i).Item("numero_pedido"), TblConsulta.Rows(i).Item("nome_operador"), TblConsulta.Rows(i).Item("datahora"), IIf(TblConsulta.Rows(i).Item("excluido") = "1", "SIM", "NÃO"))
                Next
            End If
            TblTransferencia.Columns.Add("Nº Pedido", GetType(Double))
            TblTransferencia.Columns.Add("Código", GetType(Double))
            TblTransferencia.Columns.Add("Descrição", GetType(String))
            TblTransferencia.Columns.Add("V.Unitário", GetType(Double))
            TblTransferencia.Columns.Add("Qtd", GetType(Double))
            TblTransferencia.Columns.Add("Total", GetType(Double))
            TblTransferencia.Columns.Add("Origem", GetType(Double))
            TblTransferencia.Columns.Add("Destino", GetType(Double))
            TblTransferencia.Columns.Add("Operador Caixa", GetType(String))
            TblTransferencia.Columns.Add("Gerente", GetType(String))
            TblTransferencia.Columns.Add("Data", GetType(String))

            TblConsulta = RealizaConecaoMysqlDataTable("select * from gw_trans_mesas where idloja='" & IdLojaSql & "' and numero_pedido='" & NumeroPedidoSql & "' and numero_abertura='" & NumeroFechamentoSql & "'")
            If TblConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To TblConsulta.Rows.Count - 1
                    TblTransferencia.Rows.Add(TblConsulta.Rows(i).Item("numero_pedido"), TblConsulta.Rows(i).Item("codigo_produto"), TblConsulta.Rows(i).Item("descricao_produto"), TblConsulta.Rows(i).Item("unitario"), TblConsulta.Rows(i).Item("qtd"), TblConsulta.Rows(i).Item("total"), TblConsulta.Rows(i).Item("mesa_origem"), TblConsulta.Rows(i).Item("mesa_destino"), TblConsulta.Rows(i).Item("nome_operador"), TblConsulta.Rows(i).Item("nome_gerente"), TblConsulta.Rows(i).Item("datahora"))
                Next
            End If
            TblExcluidos.Columns.Add("Nº Pedido", GetType(Double))
            TblExcluidos.Columns.Add("Código", GetType(Double))
            TblExcluidos.Columns.Add("Descrição", GetType(String))
            TblExcluidos.Columns.Add("V.Unitário", GetType(Double))
            TblExcluidos.Columns.Add("Qtd", GetType(Double))
            TblExcluidos.Columns.Add("Total", GetType(Double))
            TblExcluidos.Columns.Add("Data", GetType(String))
            TblExcluidos.Columns.Add("Operador Caixa", GetType(String))
            TblExcluidos.Columns.Add("Gerente", GetType(String))
            TblExcluidos.Columns.Add("Motivo", GetType(String))

            TblConsulta = RealizaConecaoMysqlDataTable("select * from gw_produtos_excluidos where idloja='" & IdLojaSql & "' and numero_pedido='" & NumeroPedidoSql & "' and numero_abertura='" & NumeroFechamentoSql & "'")
            If TblConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To TblConsulta.Rows.Count - 1
                    ' Unlike the other detail tables, Nº Pedido comes from the NumeroPedido
                    ' argument rather than from the row, which the query has already matched to
                    ' that order.
                    TblExcluidos.Rows.Add(NumeroPedido, TblConsulta.Rows(i).Item("codigo_produto"), TblConsulta.Rows(i).Item("descricao_produto"), TblConsulta.Rows(i).Item("unitario"), TblConsulta.Rows(i).Item("qtd"), TblConsulta.Rows(i).Item("total"), TblConsulta.Rows(i).Item("dataexcluido"), TblConsulta.Rows(i).Item("nome_operador"), TblConsulta.Rows(i).Item("nome_gerente"), TblConsulta.Rows(i).Item("motivo"))
                Next
            End If
            TblDesconto.Columns.Add("Nº Pedido", GetType(Double))
            TblDesconto.Columns.Add("Data", GetType(String))
            TblDesconto.Columns.Add("Valor", GetType(Double))
            TblDesconto.Columns.Add("Operador Caixa", GetType(String))
            TblDesconto.Columns.Add("Gerente", GetType(String))


            TblConsulta = RealizaConecaoMysqlDataTable("select * from gw_desconto_produto where idloja='" & IdLojaSql & "' and numero_pedido='" & NumeroPedidoSql & "' and numero_abertura='" & NumeroFechamentoSql & "'")
            If TblConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To TblConsulta.Rows.Count - 1
                    TblDesconto.Rows.Add(TblConsulta.Rows(i).Item("numero_pedido"), TblConsulta.Rows(i).Item("datahora"), TblConsulta.Rows(i).Item("valor"), TblConsulta.Rows(i).Item("nome_operador"), TblConsulta.Rows(i).Item("nome_gerente"))
                Next
            End If
            TblRecebimento.Columns.Add("Nº Pedido", GetType(Double))
            TblRecebimento.Columns.Add("Descrição", GetType(String))
            TblRecebimento.Columns.Add("Espécie", GetType(String))
            TblRecebimento.Columns.Add("Valor", GetType(Double))
            TblRecebimento.Columns.Add("Data", GetType(String))
            TblRecebimento.Columns.Add("Operador Caixa", GetType(String))


            ' excluido=0 leaves out payment lines flagged as deleted, so Recebimento lists only
            ' the active ones.
            TblConsulta = RealizaConecaoMysqlDataTable("select * from gw_caixa_detalha where idloja='" & IdLojaSql & "' and numero_pedido='" & NumeroPedidoSql & "' and numero_fechamento='" & NumeroFechamentoSql & "' and excluido=0")
            If TblConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To TblConsulta.Rows.Count - 1
                    TblRecebimento.Rows.Add(TblConsulta.Rows(i).Item("numero_pedido"), TblConsulta.Rows(i).Item("descricao"), TblConsulta.Rows(i).Item("tipo"), TblConsulta.Rows(i).Item("valor"), TblConsulta.Rows(i).Item("datahora"), TblConsulta.Rows(i).Item("nome_operador"))
                Next
            End If
            ' Both tables of a relation must belong to the same DataSet before Relations.Add runs,
            ' so the tables are added first; from here on TblAlertas.DataSet refers to DtsCupom.
            DtsCupom.Tables.AddRange({TblAlertas, TblFechamentos, TblExpedicao, TblTransferencia, TblExcluidos, TblDesconto, TblRecebimento})
            'Relacionando as Tabelas de fechamentos
            DtsCupom.Relations.Add("Fechamentos", DtsCupom.Tables("Alerta").Columns(0), DtsCupom.Tables("Fechamentos").Columns(0), False)
            ' Each relation links column 0 (Nº Pedido) of Alerta to column 0 of one child. Passing
            ' False creates no unique or foreign-key constraints, so child rows are neither
            ' checked against the parent nor cascaded from it.
            DtsCupom.Relations.Add("Expedição", DtsCupom.Tables("Alerta").Columns(0), DtsCupom.Tables("Expedição").Columns(0), False)
            DtsCupom.Relations.Add("Transferência", DtsCupom.Tables("Alerta").Columns(0), DtsCupom.Tables("Transferência").Columns(0), False)
            DtsCupom.Relations.Add("Excluídos", DtsCupom.Tables("Alerta").Columns(0), DtsCupom.Tables("Excluídos").Columns(0), False)
            DtsCupom.Relations.Add("Desconto", DtsCupom.Tables("Alerta").Columns(0), DtsCupom.Tables("Desconto").Columns(0), False)
            DtsCupom.Relations.Add("Recebimento", DtsCupom.Tables("Alerta").Columns(0), DtsCupom.Tables("Recebimento").Columns(0), False)

            Return DtsCupom.Tables("Alerta")
        Catch ex As Exception
            ' Only the message survives; the original exception type and stack trace are dropped,
            ' so callers can catch nothing more specific than Exception.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns one row per closing number matching the search. opcaoProcura must equal one of the
    ''' three Case labels exactly, and criterioProcura is not read for the date searches when
    ''' porPeriodo is True.
    ''' </summary>
    Public Function ConsultaHistoricoFechamento(opcaoProcura As String, criterioProcura As String, Optional porPeriodo As Boolean = False) As DataTable
        Try
            Dim TblConsulta As New DataTable
            Dim TblCadastro As New DataTable
            Dim IdLojaSql As String = MySqlHelper.EscapeString(If(_idLojaCadastro, ""))

            ' These seven columns are filled positionally from the query; Data Conciliação comes
            ' from data_atualizacao.
            TblCadastro.Columns.Add("Nº Fechamento", GetType(Double))
            TblCadastro.Columns.Add("Operador Caixa", GetType(String))
            TblCadastro.Columns.Add("Gerente", GetType(String))
            TblCadastro.Columns.Add("Operador Financeiro", GetType(String))
            TblCadastro.Columns.Add("Data Abertura", GetType(String))
            TblCadastro.Columns.Add("Data Fechamento", GetType(String))
            TblCadastro.Columns.Add("Data Conciliação", GetType(String))

            ' UtilitarioBarra is optional; when set, it first shows step 1 of 2 while connecting,
            ' and the loop below switches it to a per-row count.
            If Not IsNothing(UtilitarioBarra) Then
                UtilitarioBarra.BarraProgressoEditaValor(2, 1, "Conectando no servidor aguarde...")
            End If
            Select Case opcaoProcura
                Case "Nº Fechamento"
                    ' IsNumeric runs first so that the <= 0 comparison, which converts the string
                    ' to a number, never sees text. For example, "0" and "-3" are rejected while
                    ' "15" goes through.
                    If Not IsNumeric(criterioProcura) Then
                        Throw New Exception("Numero do fechamento inválido,operação cancelada!")
                    ElseIf criterioProcura <= 0 Then
                        Throw New Exception("Numero do fechamento inválido,operação cancelada!")
                    End If
                    ' group by numero_fechamento collapses several reconciliation rows of one
                    ' closing into a single result row; only this case selects named columns
                    ' instead of all of them.
                    TblConsulta = RealizaConecaoMysqlDataTable("select numero_fechamento,operador_caixa,gerente_caixa,nome_operador,data_abertura,data_fechamento,data_atualizacao from gw_financeiro_conciliacao where excluido=0 and idloja='" & IdLojaSql & "' and numero_fechamento='" & MySqlHelper.EscapeString(criterioProcura) & "' group by numero_fechamento order by numero_fechamento asc")
                Case Is = "Data Base Caixa"
                    ' A single day is checked with IsDate and matched exactly on
                    ' data_base_abertura. A period instead reads _dataInicial and _dataFinal as an
                    ' inclusive range with both end days included.
                    If porPeriodo = False Then
                        If Not IsDate(criterioProcura) Then
                            Throw New Exception("Data informada inválida,operação cancelada!")
                        End If
                        TblConsulta = RealizaConecaoMysqlDataTable("select * from gw_financeiro_conciliacao where excluido=0 and idloja='" & IdLojaSql & "' and data_base_abertura='" & MySqlHelper.EscapeString(FormataDataMysql(criterioProcura)) & "' group by numero_fechamento order by numero_fechamento asc")
                    Else
                        TblConsulta = RealizaConecaoMysqlDataTable("select * from gw_financeiro_conciliacao where excluido=0 and idloja='" & IdLojaSql & "' and data_base_abertura>='" & MySqlHelper.EscapeString(FormataDataMysql(_dataInicial)) & "' and data_base_abertura<='" & MySqlHelper.EscapeString(FormataDataMysql(_dataFinal)) & "' group by numero_fechamento order by numero_fechamento asc")
                    End If
                Case Is = "Data da Conciliação"
                    ' Same two forms as the previous case, but matched on data_base instead of
                    ' data_base_abertura.
                    If porPeriodo = False Then
                        If Not IsDate(criterioProcura) Then
                            Throw New Exception("Data informada inválida,operação cancelada!")
                        End If
                        TblConsulta = RealizaConecaoMysqlDataTable("select * from gw_financeiro_conciliacao where excluido=0 and idloja='" & IdLojaSql & "' and data_base='" & MySqlHelper.EscapeString(FormataDataMysql(criterioProcura)) & "' group by numero_fechamento order by numero_fechamento asc")
                    Else
                        TblConsulta = RealizaConecaoMysqlDataTable("select * from gw_financeiro_conciliacao where excluido=0 and idloja='" & IdLojaSql & "' and data_base>='" & MySqlHelper.EscapeString(FormataDataMysql(_dataInicial)) & "' and data_base<='" & MySqlHelper.EscapeString(FormataDataMysql(_dataFinal)) & "' group by numero_fechamento order by numero_fechamento asc")
                    End If
                Case Else
                    ' An unrecognised option throws before any query runs; otherwise the empty
                    ' TblConsulta would silently yield an empty result.
                    Throw New Exception("Opção de consulta inválida,operação cancelada!")
            End Select

            If TblConsulta.Rows.Count > 0 Then
                ' Rows are copied in query order, and the progress bar advances to i+1 of
                ' Rows.Count: for 3 rows it shows 1/3, 2/3 and then 3/3.
                For i As Integer = 0 To TblConsulta.Rows.Count - 1
                    If Not IsNothing(UtilitarioBarra) Then
                        UtilitarioBarra.BarraProgressoEditaValor(TblConsulta.Rows.Count, i + 1, "Carregando dados aguarde...")
                    End If
                    TblCadastro.Rows.Add(TblConsulta.Rows(i).Item("numero_fechamento"), TblConsulta.Rows(i).Item("operador_caixa"), TblConsulta.Rows(i).Item("gerente_caixa"), TblConsulta.Rows(i).Item("nome_operador"), TblConsulta.Rows(i).Item("data_abertura"), TblConsulta.Rows(i).Item("data_fechamento"), TblConsulta.Rows(i).Item("data_atualizacao"))
                Next
            End If

            Return TblCadastro
        Catch ex As Exception
            ' As in CarregaInformacoesAlertas, validation messages and database errors alike reach
            ' the caller as a plain Exception with just the message.
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
