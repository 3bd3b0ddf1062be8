' Splits an order's service charge among waiters and builds commission reports by sector and by
' waiter. DivisaoComissao needs DtLancamento (rows with "Valor", "Código" and "Nome"),
' NumeroPedido and SetorComissao set first. In COMISSAO mode it rewrites the order's table rows;
' otherwise it replaces the order's tip rows with one row per entry. The two report functions take
' totals from a cls_vendas created on first use and apply percentages read from gw_comissao_setor.
' Any error is rethrown as a new Exception that keeps only the message.
Imports MySql.Data.MySqlClient

Public Class cls_comissao

    ''' <summary>
    ''' Created by whichever report function runs first, then reused by both.
    ''' </summary>
    Private vendas As cls_vendas

    Property DtLancamento As DataTable
    Property NumeroPedido As Double
    Property SetorComissao As ComissaoSetor

    ''' <summary>
    ''' Realiza divisão de comissão entre garçons
    ''' De acordo com a quantidade de lançamentos no pedido
    ''' </summary>
    Sub DivisaoComissao()

        Try
            Dim dt As New DataTable
            Dim i As Integer
            Dim id_repique As Double

            ' COMISSAO writes the split onto gw_mov_mesas rows; any other sector setting rebuilds
            ' the order's gw_controle_repique rows.
            If _setorComissao = ComissaoSetor.COMISSAO Then

                ' Reads the ids of the order's finalized, settled, non-deleted table rows for the
                ' current store.
                dt = RealizaConecaoMysqlDinamicaDataTable("select id from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and finalizado=1 and baixa=1 and numero_pedido='" & _numeroPedido & "'", 1, 30, True)
                If dt.Rows.Count > 0 Then
                    For i = 0 To dt.Rows.Count - 1
                        ' Entries are paired with rows by position. With 3 rows and 2 entries,
                        ' rows 0 and 1 take entries 0 and 1, and row 2's service is set to zero.
                        ' With more entries than rows, the extra entries are ignored.
                        If i <= _dtLancamento.Rows.Count - 1 Then
                            RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set servico='" & FormataMoedaMysql(_dtLancamento.Rows(i)("Valor").ToString) & "',codigo_atendente='" & MySqlHelper.EscapeString(_dtLancamento.Rows(i)("Código").ToString) & "',nome_atendente='" & MySqlHelper.EscapeString(_dtLancamento.Rows(i)("Nome").ToString) & "' where id='" & dt.Rows(i)("id") & "'", 1, 30, True)
                        Else
                            'ZERA O SERVIÇO DO RESTANTE
                            RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set servico='" & FormataMoedaMysql("0") & "' where id='" & dt.Rows(i)("id") & "'", 1, 30, True)
                        End If
                    Next
                Else
                    ' Raised when the order has no finalized, settled rows, so nothing is updated.
                    Throw New Exception("Não foi possível selecionar o numero do pedido,operação cancelada!")
                End If
            Else

                id_repique = 0

                ' Loads the order's existing tip rows. The first row supplies the numero_abertura,
                ' data_base and Cheque values copied into every new row.
                dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_controle_repique where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & _numeroPedido & "'", 1, 30, True)
                If dt.Rows.Count > 0 Then
                    id_repique = dt.Rows(0)("id")

                    For i = 0 To _dtLancamento.Rows.Count - 1
                        ' Writes one new tip row per entry, stamped with the current cash
                        ' register, opening user and current time.
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_controle_repique (numero_caixa,idloja,numero_abertura,codigo_operador,nome_operador,datahora,data_base,codigo_atendente,nome_atendente,valor,cheque,numero_pedido) values ('" & NumeroCaixa & "','" & Idloja & "','" & MySqlHelper.EscapeString(Convert.ToString(dt.Rows(0)("numero_abertura"))) & "','" & MySqlHelper.EscapeString(Convert.ToString(CodigoUsuarioAbertura)) & "','" & MySqlHelper.EscapeString(Convert.ToString(NomeUsuarioAbertura)) & "','" & ObterDataHoraPadraoMysql() & "','" & FormataDataMysql(dt.Rows(0)("data_base")) & "','" & MySqlHelper.EscapeString(_dtLancamento.Rows(i)("Código").ToString) & "','" & MySqlHelper.EscapeString(_dtLancamento.Rows(i)("Nome").ToString) & "','" & FormataMoedaMysql(_dtLancamento.Rows(i)("Valor").ToString) & "','" & MySqlHelper.EscapeString(Convert.ToString(dt.Rows(0)("Cheque"))) & "','" & _numeroPedido & "')", 1, 30, True)
                    Next

                    ' Removes only the ids found by the earlier select, so the rows just inserted
                    ' remain. The inserts must run first because they read their values from
                    ' dt.Rows(0).
                    For i = 0 To dt.Rows.Count - 1
                        RealizaConecaoMysqlDinamicaDataTable("delete from gw_controle_repique where idloja='" & Idloja & "' and id='" & dt.Rows(i)("id") & "'", 1, 30, True)
                    Next

                Else
                    Throw New Exception("Não foi possível selecionar o repique,operação cancelada!")
                End If

            End If


        Catch ex As Exception
            ' The new exception carries only the message, so the stack trace of the original error
            ' is not kept.
            Throw New Exception(ex.Message)

        End Try
    End Sub


    ''' <summary>
    ''' Carrega o relatório de comissão por setor
    ''' </summary>
    Function CarregaComissaoSetor() As DataTable

        Try

            Dim dt As New DataTable
            Dim dt_comi As New DataTable


            If IsNothing(vendas) Then vendas = New cls_vendas

            Dim total_pedido As Double

            ' One total is used for every sector, so the gross column has the same value on every
            ' row.
            total_pedido = vendas.ObterComissaoMesaCartao()


            dt_comi.Columns.Add("Setor", GetType(String))
            dt_comi.Columns.Add("Comissão Bruta", GetType(Double))
            dt_comi.Columns.Add("%", GetType(Double))
            dt_comi.Columns.Add("Líquida", GetType(Double))

            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_comissao_setor where excluido=0 and idloja='" & Idloja & "' order by valor desc", 1, 30, True)

            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    ' Each sector gets the full total as gross. The "%" column is valor divided by
                    ' 100, so a valor of 10 gives 0.1. Líquida comes from
                    ' CalculaPorcentagemValorReal on the total and the raw valor. Rows follow the
                    ' query order, highest valor first.
                    dt_comi.Rows.Add(dt.Rows(i)("descricao"), total_pedido, CDbl(dt.Rows(i)("valor")) / 100, CalculaPorcentagemValorReal(total_pedido, dt.Rows(i)("valor"), False))
                Next
            Else
                Throw New Exception("Setor de comissão não foi configurado,operação cancelada!")

            End If

            Return dt_comi


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Carrega o relatório de comissão por setor e atendente
    ''' </summary>
    Function CarregaComissaoSetorAtendente() As DataTable
        Try

            Dim dt, dt_comi, dt_grupoAtendente As New DataTable

            Dim total As Double


            If IsNothing(vendas) Then vendas = New cls_vendas


            dt_grupoAtendente = vendas.ObterComissaoMesaCartaoAgrupadoAtendente()
            total = 0

            dt_comi.Columns.Add("Atendente", GetType(String))
            dt_comi.Columns.Add("Total Venda", GetType(Double))
            dt_comi.Columns.Add("Comissão Bruta", GetType(Double))
            dt_comi.Columns.Add("%", GetType(Double))
            dt_comi.Columns.Add("Líquida", GetType(Double))
            dt_comi.Columns.Add("Código", GetType(Double))

            ' Only sectors flagged setor_garcom are read, and only the first match's valor is
            ' applied to every waiter.
            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_comissao_setor where excluido=0 and idloja='" & Idloja & "' and setor_garcom=1", 1, 30, True)

            If dt.Rows.Count > 0 Then
                For i = 0 To dt_grupoAtendente.Rows.Count - 1
                    ' The waiter's service amount is the gross column, and the net amount is
                    ' computed from it. The Código column is typed Double, so codigo_atendente
                    ' must convert to a number.
                    dt_comi.Rows.Add(dt_grupoAtendente.Rows(i)("nome_atendente"), dt_grupoAtendente.Rows(i)("total"), dt_grupoAtendente.Rows(i)("servico"), CDbl(dt.Rows(0)("valor")) / 100, CalculaPorcentagemValorReal(dt_grupoAtendente.Rows(i)("servico"), dt.Rows(0)("valor"), False), dt_grupoAtendente.Rows(i)("codigo_atendente"))
                Next
            Else
                Throw New Exception("Setor de comissão não foi configurado,operação cancelada!")

            End If

            Return dt_comi

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
