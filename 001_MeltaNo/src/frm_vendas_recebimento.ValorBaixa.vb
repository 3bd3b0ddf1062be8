' Loads the totals of the order whose number is in txtNumeroPedido into the form's labels, with
' the source table and filter chosen by ModuloVendaGeral. CarregaValorBaixa queries MySQL through
' RealizaConecaoMysqlDinamicaDataTable and sums only rows with excluido=0 and baixa=0. It writes
' subtotal, acrescimo, desconto and servico as formatted text, then derives lbltotal from those
' values. For DELIVERY the servico label comes from VendasDeliveryObterCpfouTaxaCliente rather
' than the query. NovoLancamentoForma readies the form for the next amount, and all three methods
' send exceptions to GravaErroGeral instead of raising them.
Imports MySql.Data.MySqlClient

Partial Public Class frm_vendas_recebimento
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub CarregaValorBaixa()
        Try


            ' Returns before any query, so the labels keep whatever values they already show.
            If PagamentoCreditoPendura = True Then Exit Sub

            Dim StrSQL As String
            Dim dtValores As DataTable
            Dim dtDadosdelivery As DataTable
            Dim IntGeraNumeros As Integer
            Dim BolRemovertaxa As Boolean
            Dim BolLancaServicoBaixa As Boolean


            IntGeraNumeros = GeraNumeroRandow()


            StrSQL = ""
            dtValores = New DataTable
            BolRemovertaxa = False
            ' The servico amount is kept by default; only the CARTAO/MESA branch can set this to
            ' False.
            BolLancaServicoBaixa = True
            If ModuloVendaGeral = "BILHETERIA" Then
                StrSQL = "select sum(subtotal) as subtotal,sum(total) as total,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(servico) as servico from gw_bilheteiro_venda where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & MySqlHelper.EscapeString(txtNumeroPedido.Text) & "'"

            ElseIf ModuloVendaGeral = "DELIVERY" Then

                ' A non-numeric order number exits silently, before any query runs.
                If Not IsNumeric(txtNumeroPedido.Text) Then Exit Sub

                dtDadosdelivery = New DataTable
                StrSQL = "select retira_balcao from gw_pagamento_delivery_local where excluido=0 and idloja='" & Idloja & "' and numero_controle='" & MySqlHelper.EscapeString(txtNumeroPedido.Text) & "'"
                dtDadosdelivery = RealizaConecaoMysqlDinamicaDataTable(StrSQL, 1, 30, True)
                If dtDadosdelivery.Rows.Count > 0 Then
                    ' Only the first matching row is checked; a value of "1" later forces the
                    ' servico label to "0,00".
                    If dtDadosdelivery.Rows(0)("retira_balcao") = "1" Then
                        BolRemovertaxa = True
                    End If
                End If

                ' Delivery sums total_produto under the alias total and selects no servico column,
                ' which is why servico is filled separately further down.
                StrSQL = "select sum(subtotal) as subtotal,sum(total_produto) as total,sum(desconto) as desconto,sum(acrescimo) as acrescimo from gw_pedidodelivery_local where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_controle='" & MySqlHelper.EscapeString(txtNumeroPedido.Text) & "'"


                ' This lookup reuses dtValores, which the totals query replaces later. If no row
                ' is found, the user is told, NovaBaixa resets the form, and the method stops.
                dtValores = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido from gw_pedidodelivery_local where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_controle='" & MySqlHelper.EscapeString(txtNumeroPedido.Text) & "'", 1, 30, True)
                If dtValores.Rows.Count > 0 Then
                    StrNumeroPedidoDeliveryBase = dtValores.Rows(0)("numero_pedido")
                Else
                    MsgBox("Não foi possível selecionar o numero do pedido,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    NovaBaixa()
                    Exit Sub
                End If

            ElseIf ModuloVendaGeral = "BALCAO" Then
                StrSQL = "select sum(subtotal) as subtotal,sum(total) as total,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(servico) as servico from gw_balcao_temp where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & MySqlHelper.EscapeString(txtNumeroPedido.Text) & "'"
            ElseIf ModuloVendaGeral = "CARTAO" Or ModuloVendaGeral = "MESA" Then

                ' An empty DadosCartao exits without touching the labels.
                If DadosCartao.Rows.Count > 0 Then

                    Dim StrVerMesa As String
                    StrVerMesa = ""
                    ' Joins one clause per row of DadosCartao with OR, wrapping every clause after
                    ' the first in parentheses. For example, tables 5 and 7 give "...mesa='5' or (
                    ' ...mesa='7')". Because AND binds tighter than OR, each clause keeps its own
                    ' filters.
                    For i = 0 To DadosCartao.Rows.Count - 1
                        If StrVerMesa = "" Then
                            StrVerMesa = " excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' and mesa='" & DadosCartao.Rows(i)("Numero") & "'"
                        Else
                            StrVerMesa = StrVerMesa & " or ( excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' and mesa='" & DadosCartao.Rows(i)("Numero") & "')"
                        End If
                    Next
                    Dim DTverServ As New DataTable
                    DTverServ = RealizaConecaoMysqlDinamicaDataTable("select sem_servico from gw_mov_mesas where " & StrVerMesa, 1, 30, True)
                    If DTverServ.Rows.Count > 0 Then
                        ' Only the first returned row's sem_servico decides for all listed tables
                        ' together; no rows keeps the amount.
                        If DTverServ.Rows(0)("sem_servico") = "1" Then
                            BolLancaServicoBaixa = False
                        Else
                            BolLancaServicoBaixa = True
                        End If
                    Else
                        BolLancaServicoBaixa = True
                    End If

                    StrSQL = "select sum(subtotal) as subtotal,sum(total) as total,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(servico) as servico from gw_mov_mesas where " & StrVerMesa
                Else
                    Exit Sub
                End If


            End If


            ' An aggregate without GROUP BY returns one row even when nothing matches, with NULL
            ' sums; the IsDBNull checks below turn those into "0,00".
            dtValores = RealizaConecaoMysqlDinamicaDataTable(StrSQL, 1, 30, True)


            If dtValores.Rows.Count > 0 Then

                If IsDBNull(dtValores.Rows(0)("subtotal")) = False Then
                    lbltotalproduto.Text = FormataMoedaBrasil2CasasDecimais(dtValores.Rows(0)("subtotal"))
                Else
                    lbltotalproduto.Text = "0,00"
                End If


                If IsDBNull(dtValores.Rows(0)("acrescimo")) = False Then
                    lblacrescimo.Text = FormataMoedaBrasil2CasasDecimais(dtValores.Rows(0)("acrescimo"))
                Else
                    lblacrescimo.Text = "0,00"
                End If

                If IsDBNull(dtValores.Rows(0)("desconto")) = False Then
                    lbldesconto.Text = FormataMoedaBrasil2CasasDecimais(dtValores.Rows(0)("desconto"))
                Else
                    lbldesconto.Text = "0,00"
                End If

                ' Outside delivery, the total is rebuilt from the label texts, and the total
                ' column is only checked for NULL. Example: 100,00 + 5,00 + 10,00 - 15,00 gives
                ' 100,00, or 90,00 once servico is zeroed. CDbl parses with the current culture,
                ' so the comma format must match it.
                If Not ModuloVendaGeral = "DELIVERY" Then
                    If IsDBNull(dtValores.Rows(0)("servico")) = False Then
                        lblservico.Text = FormataMoedaBrasil2CasasDecimais(dtValores.Rows(0)("servico"))
                    Else
                        lblservico.Text = "0,00"
                    End If

                    ' The label is zeroed only when a table is flagged sem_servico and
                    ' ExibirSempreServico is False; otherwise the summed amount stays and counts
                    ' in the total.
                    If BolLancaServicoBaixa = False Then
                        If ConfiguracaoSistema.Geral.ExibirSempreServico = False Then
                            lblservico.Text = "0,00"
                        End If
                    End If


                    If IsDBNull(dtValores.Rows(0)("total")) = False Then
                        lbltotal.Text = FormataMoedaBrasil2CasasDecimais(CDbl(lbltotalproduto.Text) + CDbl(lblacrescimo.Text) + CDbl(lblservico.Text) - CDbl(lbldesconto.Text))
                    Else
                        lbltotal.Text = "0,00"
                    End If
                Else
                    ' The amount from VendasDeliveryObterCpfouTaxaCliente is formatted. A
                    ' non-numeric result falls back to "0,00", and retira_balcao = "1" then
                    ' overrides it to zero.
                    If IsNumeric(txtNumeroPedido.Text) Then
                        lblservico.Text = FormataMoedaBrasil2CasasDecimais(VendasDeliveryObterCpfouTaxaCliente(txtNumeroPedido.Text, False, False))
                    End If
                    If Not IsNumeric(lblservico.Text) Then
                        lblservico.Text = "0,00"
                    End If

                    If BolRemovertaxa = True Then
                        lblservico.Text = "0,00"
                    End If

                    ' Example: a total column of 50,00 plus 8,00 in lblservico shows 58,00; with
                    ' retira_balcao set it shows 50,00.
                    If IsDBNull(dtValores.Rows(0)("total")) = False Then
                        lbltotal.Text = FormataMoedaBrasil2CasasDecimais(CDbl(dtValores.Rows(0)("total")) + CDbl(lblservico.Text))
                    Else
                        lbltotal.Text = "0,00"
                    End If
                End If

            Else
                ' Reached only when the query returns no rows: the user is told, and
                ' VoltaTela(False) runs before leaving.
                MsgBox("Não foi possível selecionar os valores deste pedido,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                VoltaTela(False)
                Exit Sub
            End If

            Exit Sub
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CalculaValorLancado()
        Try
            Dim TotalPedido As Double
            Dim TotalRecebido As Double
            Dim Sobras As Double
            Dim ValorLanc As Double

            TotalPedido = 0
            TotalRecebido = 0
            Sobras = 0
            ValorLanc = 0

            ' Each value stays 0 when its text is not numeric, so a blank field reads as zero.
            If IsNumeric(lbltotal.Text) = True Then
                TotalPedido = CDbl(lbltotal.Text)
            End If
            If IsNumeric(lbltotalrecebimento.Text) = True Then
                TotalRecebido = CDbl(lbltotalrecebimento.Text)
            End If
            If IsNumeric(txtvalor.Text) = True Then
                ValorLanc = CDbl(txtvalor.Text)
            End If

            Exit Sub
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the entry area after a payment form: the phone is cleared, the label text is
    ''' restored, txtvalor is emptied and receives focus.
    ''' </summary>
    Private Sub NovoLancamentoForma()
        Try
            txttelefone.Text = ""
            lblnomecliente.Text = "Identificação"
            ' The identification controls are hidden only when lblnomecliente is already hidden; a
            ' visible label stays visible with its text reset.
            If lblnomecliente.Visible = False Then
                btnProcuraCliente.Visible = False
                txttelefone.Visible = False
                lblnomecliente.Visible = False
            End If
            txtvalor.Text = ""
            LocalTeclado = "VALOR"
            txtvalor.Focus()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
