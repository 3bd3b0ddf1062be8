''' <summary>
''' Both functions build a four-column Double table (order, table/card, value, limit) for the store
''' in Idloja, issuing one extra gw_mov_mesas query per source row. The commissions one reads
''' undeleted MESA or CARTAO receipts with servico above zero, newest cupom first, and puts each
''' order's count of finalized, settled gw_mov_mesas rows in Limite, or 0 when the lookup returns no
''' row or null. The repique one sums undeleted, unclosed gw_controle_repique values per order for
''' the opening number in NumeroFechamentoCaixa, takes the first matching mesa or 0, and always sets
''' Limite to 0.
''' </summary>
Public Class cls_recebimento

    Public Function CarregaComissoesMesaCartaoDivisao() As DataTable

        Dim dtbDados As DataTable
        Dim dtbDivisao As DataTable
        Dim dtbTemp As DataTable

        Try
            dtbDados = New DataTable
            dtbDivisao = New DataTable
            dtbTemp = New DataTable

            dtbDivisao.Columns.Add("Nº Pedido", GetType(Double))
            dtbDivisao.Columns.Add("Mesa/Cartão", GetType(Double))
            dtbDivisao.Columns.Add("Valor", GetType(Double))
            dtbDivisao.Columns.Add("Limite", GetType(Double))

            dtbDados = RealizaConecaoMysqlDinamicaDataTable("select servico,numero_pedido,liquido_bruto,mesa,nome_atendente " + _
                                                            "from gw_recebimento_caixa where idloja='" + Idloja + "' and excluido=0 and servico>0 and modulo='MESA' " + _
                                                            "or (idloja='" + Idloja + "' and excluido=0 and servico>0 and modulo='CARTAO') order by cupom desc", 1, 30, True)
            For Y = 0 To dtbDados.Rows.Count - 1
                dtbTemp = RealizaConecaoMysqlDinamicaDataTable("select count(id) as limite from gw_mov_mesas where excluido=0 and idloja='" + Idloja + "' and finalizado=1 and baixa=1 " + _
                                                               "and numero_pedido='" & dtbDados.Rows(Y)("numero_pedido") & "'", 1, 30, True)
                If dtbTemp.Rows.Count > 0 Then
                    If Not IsDBNull(dtbTemp.Rows(0)("limite")) Then
                        dtbDivisao.Rows.Add(dtbDados.Rows(Y)("numero_pedido"), dtbDados.Rows(Y)("mesa"), dtbDados.Rows(Y)("servico"), dtbTemp.Rows(0)("limite"))
                    Else
                        dtbDivisao.Rows.Add(dtbDados.Rows(Y)("numero_pedido"), dtbDados.Rows(Y)("mesa"), dtbDados.Rows(Y)("servico"), 0)
                    End If
                Else
                    dtbDivisao.Rows.Add(dtbDados.Rows(Y)("numero_pedido"), dtbDados.Rows(Y)("mesa"), dtbDados.Rows(Y)("servico"), 0)
                End If
            Next

            Return dtbDivisao

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function
    Public Function CarregaRepiqueMesaCartaoDivisao() As DataTable

        Dim dtbDados As DataTable
        Dim dtbDivisao As DataTable
        Dim dtbTemp As DataTable

        Try
            dtbDados = New DataTable
            dtbDivisao = New DataTable
            dtbTemp = New DataTable

            dtbDivisao.Columns.Add("Nº Pedido", GetType(Double))
            dtbDivisao.Columns.Add("Mesa/Cartão", GetType(Double))
            dtbDivisao.Columns.Add("Valor", GetType(Double))
            dtbDivisao.Columns.Add("Limite", GetType(Double))

            dtbDados = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as servico,numero_pedido,nome_atendente " + _
                                                            "from gw_controle_repique where idloja='" + Idloja + "' and excluido=0 and fechado=0 " + _
                                                            "and numero_abertura='" + NumeroFechamentoCaixa + "' group by numero_pedido order by numero_pedido desc", 1, 30, True)
            For Y = 0 To dtbDados.Rows.Count - 1
                dtbTemp = RealizaConecaoMysqlDinamicaDataTable("select mesa from gw_mov_mesas where excluido=0 and idloja='" + Idloja + "' and finalizado=1 and baixa=1 " + _
                                                               "and numero_pedido='" & dtbDados.Rows(Y)("numero_pedido") & "'", 1, 30, True)
                If dtbTemp.Rows.Count > 0 Then
                    dtbDivisao.Rows.Add(dtbDados.Rows(Y)("numero_pedido"), dtbTemp.Rows(0)("mesa"), dtbDados.Rows(Y)("servico"), 0)
                Else
                    dtbDivisao.Rows.Add(dtbDados.Rows(Y)("numero_pedido"), 0, dtbDados.Rows(Y)("servico"), 0)
                End If
            Next

            Return dtbDivisao

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function

End Class
