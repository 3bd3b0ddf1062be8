' Builds the approximate-tax line printed on a receipt for one order, and provides a helper that
' hands out alternating numbers from a shared list. VendasDeOlhoImposto reads the order's item
' rows from the table of the given sales module. It maps each product to its NCM code, looks up
' that code's federal and state rates in gw_ncm_ibpt and accumulates the resulting amounts into
' the shared EcfDeOlhoImposto string. Database access goes through
' RealizaConecaoMysqlDinamicaDataTable, and errors are logged with GravaErroGeral.
Imports DevExpress.XtraEditors
Imports System.Management
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraGrid
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports ACBrFramework.NFe
Imports ACBrFramework
Imports ACBrFramework.NFSe
Imports ACBrFramework.Sped.ECD
Imports System.Runtime.Serialization.Formatters.Binary
Imports DevExpress.XtraReports.UI
Partial Module mdlfuncoesgerais
    'Tabela auxiliar
    ''' <summary>
    ''' Sums each item's approximate federal and state tax for one order and stores the receipt text
    ''' in EcfDeOlhoImposto; that text is set only when True is returned.
    ''' </summary>
    Function VendasDeOlhoImposto(ByVal NumeroPedidoOlho As String, ByVal ModuloVenda As String) As Boolean
        ' Each call advances the shared listNumeroAleatorio cycle; starting from a full list,
        ' these three calls yield 2, 1 and 2.
        Dim NumeroRandomImpostoF As Integer = GeraNumeroRandow()
        Dim NumeroRandomImpostoE As Integer = GeraNumeroRandow()
        Dim NumeroRandomImpostoM As Integer = GeraNumeroRandow()

        Try
            Dim sql As String = ""

            Dim dTotalImpostoF As Double = 0
            Dim dTotalImpostoE As Double = 0
            Dim dTotalImpostoM As Double = 0
            Dim ChaveIbpt As String = ""

            Dim dtDadosNF As New DataTable
            Dim dtProd As New DataTable
            Dim dtNcmIbpt As New DataTable

            ' Each branch must return rows with codigo_produto and total columns, which the loop
            ' reads; a module not listed here leaves sql empty.
            Select Case ModuloVenda
                Case "BILHETERIA"
                    sql = "select * from gw_bilheteiro_gerado where excluido=0 and idloja='" & MySqlHelper.EscapeString(Idloja & "") & "' and numero_pedido='" & MySqlHelper.EscapeString(NumeroPedidoOlho & "") & "' "
                Case "BALCAO"
                    sql = "select * from gw_balcao_temp where excluido=0 and idloja='" & MySqlHelper.EscapeString(Idloja & "") & "' and numero_pedido='" & MySqlHelper.EscapeString(NumeroPedidoOlho & "") & "'"
                Case "CARTAO", "MESA"
                    ' For card or table sales the filter comes from the first row's Numero in the
                    ' receiving form's card grid, so that grid must hold at least one row; an
                    ' empty filter falls back to the order's own unposted rows with positive total
                    ' and unit price.
                    Dim whereProd As String = PreparaSqlCartaoAgrupado(frm_vendas_recebimento.grdViewCartao.GetRowCellValue(0, "Numero").ToString, " and finalizado=1 and total>0 and unitario>0")
                    If Not whereProd = "" Then
                        sql = "select * from gw_mov_mesas where " & whereProd
                    Else
                        sql = "select * from gw_mov_mesas where excluido=0 and idloja='" & MySqlHelper.EscapeString(Idloja & "") & "' and numero_pedido='" & MySqlHelper.EscapeString(NumeroPedidoOlho & "") & "' and baixa=0 and total>0 and unitario>0"
                    End If
                Case "DELIVERY"
                    ' Aliasing total_produto as total lets delivery rows feed the same loop as the
                    ' other modules.
                    sql = "select codigo_produto,total_produto as total from gw_pedidodelivery_local where excluido=0 and idloja='" & MySqlHelper.EscapeString(Idloja & "") & "' and numero_pedido='" & MySqlHelper.EscapeString(NumeroPedidoOlho & "") & "' and baixa=0 and total_produto>0 and unitario>0"
            End Select
            dtDadosNF = RealizaConecaoMysqlDinamicaDataTable(sql, 1, 30, True)
            ' An order with no matching item rows is cancelled with a message instead of producing
            ' a zero-tax line.
            If dtDadosNF.Rows.Count > 0 Then
                For i As Integer = 0 To dtDadosNF.Rows.Count - 1

                    dtProd = RealizaConecaoMysqlDinamicaDataTable("select codigo_ncm from gw_produto where excluido=0 and idloja='" & MySqlHelper.EscapeString(Idloja & "") & "' and codigo='" & MySqlHelper.EscapeString(dtDadosNF.Rows(i)("codigo_produto").ToString) & "'", 1, 30, True)
                    ' A product that cannot be found cancels the whole calculation, but a product
                    ' whose NCM has no gw_ncm_ibpt row is skipped and adds nothing to the totals.
                    If dtProd.Rows.Count > 0 Then
                        dtNcmIbpt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_ncm_ibpt where ncm='" & MySqlHelper.EscapeString(dtProd.Rows(0)("codigo_ncm").ToString) & "'", 1, 30, True)
                        If dtNcmIbpt.Rows.Count > 0 Then
                            dTotalImpostoF += CalculaPorcentagemValorReal(dtDadosNF.Rows(i)("total"), dtNcmIbpt.Rows(0)("federal_nacional"), False)
                            dTotalImpostoE += CalculaPorcentagemValorReal(dtDadosNF.Rows(i)("total"), dtNcmIbpt.Rows(0)("estadual"), False)
                            ' The key is overwritten for each matched item, so the printed source
                            ' key comes from the last item that had an IBPT row; it stays empty if
                            ' none matched.
                            ChaveIbpt = dtNcmIbpt.Rows(0)("chave")
                        End If
                    Else
                        MsgBox("Não foi possível selecionar o produto: " & dtDadosNF.Rows(i)("codigo_produto").ToString & ", para geração do imposto DE OLHO NO IMPOSTO,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                Next
            Else
                MsgBox("Não foi possível selecionar os produtos para geração do DE OLHO NO IMPOSTO,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If

            ' Two receipt lines: the federal and state totals formatted as Brazilian currency with
            ' two decimals, then the source line with the IBPT key.
            EcfDeOlhoImposto = "Trib aprox R$: " & FormataMoedaBrasil2CasasDecimais(dTotalImpostoF) & " Federal e " & FormataMoedaBrasil2CasasDecimais(dTotalImpostoE) & " Estadual" & vbNewLine
            EcfDeOlhoImposto = EcfDeOlhoImposto & "Fonte: IBPT/FECOMERCIO SP " & ChaveIbpt

            Return True
        Catch ex As Exception
            ' Any exception, including one from the grid or a database lookup, is logged and
            ' reported as failure.
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the list's count before removing its first element, and refills the list with 1 and
    ''' 2 whenever it empties, so successive calls alternate 2, 1, 2, 1. For example, [1,2] returns
    ''' 2 and leaves [2]; the next call returns 1, empties the list and refills it to [1,2].
    ''' </summary>
    Function GeraNumeroRandow() As Integer
        Try
            ' Refilling before use also covers a list that was emptied elsewhere before this call.
            If listNumeroAleatorio.Count <= 0 Then
                listNumeroAleatorio.Clear()
                For i As Integer = 1 To 2
                    listNumeroAleatorio.Add(i)
                Next
            End If

            Dim NumeroRetorno As Integer = listNumeroAleatorio.Count

            listNumeroAleatorio.RemoveAt(0)

            If listNumeroAleatorio.Count <= 0 Then
                listNumeroAleatorio.Clear()
                For i As Integer = 1 To 2
                    listNumeroAleatorio.Add(i)
                Next
            End If
            Return NumeroRetorno
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            ' 0 comes back only on failure, since normal results are 1 or 2.
            Return 0
        End Try
    End Function

End Module
