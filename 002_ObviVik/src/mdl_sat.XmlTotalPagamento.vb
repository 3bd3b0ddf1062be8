' Builds the total and payment fragments of a sale XML as plain strings, and estimates the tax
' share of a product price from IBPT rates. XmltotalTotalVenda wraps optional surcharge and
' discount values in a total element. XmlpgtoFormaPagamento sums the cash register entries of an
' order per payment type and emits one MP element per type. It also has side effects: it replaces
' the pag list of the shared NFeDoc._NfeNFCe document and appends change lines to
' InformacoesComplementares. It reads vNF from that shared document, so change is only worked out
' when that value has been filled and converts to a number. CalcularOlhoImposto looks up the
' product's origin and NCM, then the IBPT rates for that NCM and the company's state.
Imports System.Data.OleDb
Imports NFe.Utils
Imports System.Text.RegularExpressions
Imports NFe.Classes
Imports NFe.Classes.Informacoes
Imports System.Security.Cryptography.X509Certificates
Imports NFe.Servicos
Imports NFe.Impressao
Imports MySql.Data.MySqlClient

Partial Module mdl_sat

    ''' <summary>
    ''' Returns the total element as text. When neither optional value passes IsNumeric, as with the
    ''' empty defaults, the result is just the opening and closing total tags. On any exception the
    ''' exception message is returned in place of XML.
    ''' </summary>
    Public Function XmltotalTotalVenda(NumeroPedido As String, SetorVenda As String, Optional ByVal descontoSubTotal As String = "", Optional ByVal acrescimoSubTotal As String = "") As String

        Try
            Dim infoAlterarProduto As String = "<total>" & vbCrLf
            '<DescAcrEntr>
            '<vAcresSubtot>10.00</vAcresSubtot>
            '<vDescSubtot>10.00</vDescSubtot>
            '</DescAcrEntr>
            If IsNumeric(acrescimoSubTotal) Or IsNumeric(descontoSubTotal) Then
                ' The group tags are opened and closed under the same condition, so they always
                ' come in pairs, and both values share one group.
                infoAlterarProduto = infoAlterarProduto & "<DescAcrEntr>" & vbCrLf
            End If

            ' Inside the group the surcharge is written before the discount, and each value is
            ' formatted by FormataMoedaMysql.
            If IsNumeric(acrescimoSubTotal) Then
                infoAlterarProduto = infoAlterarProduto & "<vAcresSubtot>" & FormataMoedaMysql(acrescimoSubTotal) & "</vAcresSubtot>" & vbCrLf
            End If
            If IsNumeric(descontoSubTotal) Then
                infoAlterarProduto = infoAlterarProduto & "<vDescSubtot>" & FormataMoedaMysql(descontoSubTotal) & "</vDescSubtot>" & vbCrLf
            End If
            If IsNumeric(acrescimoSubTotal) Or IsNumeric(descontoSubTotal) Then
                infoAlterarProduto = infoAlterarProduto & "</DescAcrEntr>" & vbCrLf
            End If
            infoAlterarProduto = infoAlterarProduto & "</total>" & vbCrLf


            Return infoAlterarProduto
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Returns the pgto element for an order and rebuilds the document's pag list from the same
    ''' totals. The XML keeps each type's full amount. The pag list gets each amount after any
    ''' change has been taken from it.
    ''' </summary>
    Public Function XmlpgtoFormaPagamento(NumeroPedido As String, SetorVenda As String) As String

        Try

            Dim valorEspecie As Double = 0
            Dim valorCheque As Double = 0
            Dim valorCreditoCliente As Double = 0
            Dim valorCartaoDebito As Double = 0
            Dim valorCartaoCredito As Double = 0
            Dim valorTicket As Double = 0
            Dim valorBoleto As Double = 0
            Dim listaPagamento As New List(Of Pagamento.pag)

            Dim infoFormaPagamento As String = ""
            Dim dtCaixaDetalha As New DataTable
            ' Rows flagged excluido are left out, and the query groups by tipo. Each returned row
            ' is therefore the summed value of one payment type for this store and order.
            dtCaixaDetalha = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor,tipo from gw_caixa_detalha where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & MySqlHelper.EscapeString(If(NumeroPedido, "")) & "' group by tipo", 1)
            ' When the order has no register rows, the result is a self-closing pgto tag. An empty
            ' list is still assigned to pag below.
            If dtCaixaDetalha.Rows.Count > 0 Then
                infoFormaPagamento = "<pgto>" & vbCrLf


                For i As Integer = 0 To dtCaixaDetalha.Rows.Count - 1
                    ' The four types named before TICKET and BOLETO, plus TICKET and BOLETO, each
                    ' get their own accumulator. Any other tipo value is added to
                    ' valorCartaoCredito, which later goes out as code 99.
                    Select Case dtCaixaDetalha.Rows(i)("tipo")
                        Case "ESPECIE"
                            valorEspecie += dtCaixaDetalha.Rows(i)("valor")
                        Case "CHEQUE"
                            valorCheque += dtCaixaDetalha.Rows(i)("valor")
                        Case "CREDITO"
                            valorCreditoCliente += dtCaixaDetalha.Rows(i)("valor")
                        Case "DEBITO"
                            valorCartaoDebito += dtCaixaDetalha.Rows(i)("valor")
                        Case "TICKET"
                            valorTicket += dtCaixaDetalha.Rows(i)("valor")
                        Case "BOLETO"
                            valorBoleto += dtCaixaDetalha.Rows(i)("valor")
                        Case Else
                            valorCartaoCredito += dtCaixaDetalha.Rows(i)("valor")
                    End Select
                Next
                Dim totalConta As Double
                Dim totalPagamento As Double
                Dim troco2 As Double
                Try
                    ' Change is total paid minus the document's vNF. For example, vNF 50 paid with
                    ' 30 cash and 30 debit gives 60 paid and change 10. Paid, total and change
                    ' lines are then appended to the complementary info. If vNF cannot be read or
                    ' converted, the empty Catch leaves troco2 at 0 and nothing is appended.
                    totalConta = Convert.ToDouble(NFeDoc._NfeNFCe.infNFe.total.ICMSTot.vNF)
                    totalPagamento = valorEspecie + valorCheque + valorCreditoCliente + valorCartaoDebito + valorTicket + valorBoleto + valorCartaoCredito
                    troco2 = totalPagamento - totalConta
                    If troco2 > 0 Then
                        InformacoesComplementares = InformacoesComplementares & "Total Pagamento R$ " & FormataMoedaBrasil2CasasDecimais(totalPagamento) & " \n\r "
                        InformacoesComplementares = InformacoesComplementares & "Total Conta     R$ " & FormataMoedaBrasil2CasasDecimais(totalConta) & " \n\r "
                        InformacoesComplementares = InformacoesComplementares & "Troco           R$ " & FormataMoedaBrasil2CasasDecimais(troco2) & " \n\r "
                    End If
                Catch ex As Exception

                End Try

                ' The blocks below run in a fixed order: cash, cheque, credit, debit, ticket,
                ' other. Change is taken from the first amounts in that order until it reaches
                ' zero. In the example above, the XML shows 30 under 01 and 30 under 04, while pag
                ' gets cash 20 and debit 30.
                If valorEspecie > 0 Then
                    infoFormaPagamento = infoFormaPagamento & "<MP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "<cMP>01</cMP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "<vMP>" & FormataMoedaMysql(valorEspecie) & "</vMP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "</MP>" & vbCrLf

                    If troco2 > 0 Then
                        ' This is a single-line If, so both colon-separated statements belong to
                        ' the Then part or both to the Else part. Cash 5 with change 10 leaves
                        ' cash 0 and change 5 for the next type.
                        If valorEspecie >= troco2 Then valorEspecie = valorEspecie - troco2 : troco2 = 0 Else troco2 = troco2 - valorEspecie : valorEspecie = 0
                    End If

                    ' If change used up the whole amount, no pag entry is added for this type,
                    ' though its MP element is already in the XML.
                    If valorEspecie > 0 Then
                        Dim objNota As New Pagamento.pag()
                        objNota.tPag = Pagamento.FormaPagamento.fpDinheiro
                        objNota.vPag = Convert.ToDecimal(valorEspecie)
                        listaPagamento.Add(objNota)
                    End If


                End If

                If valorCheque > 0 Then
                    infoFormaPagamento = infoFormaPagamento & "<MP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "<cMP>02</cMP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "<vMP>" & FormataMoedaMysql(valorCheque) & "</vMP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "</MP>" & vbCrLf

                    If troco2 > 0 Then
                        If valorCheque >= troco2 Then valorCheque = valorCheque - troco2 : troco2 = 0 Else troco2 = troco2 - valorCheque : valorCheque = 0
                    End If


                    If valorCheque > 0 Then
                        Dim objNota As New Pagamento.pag()
                        objNota.tPag = Pagamento.FormaPagamento.fpCheque
                        objNota.vPag = Convert.ToDecimal(valorCheque)
                        listaPagamento.Add(objNota)
                    End If

                End If

                ' Customer credit entries (CREDITO) are written as code 03 and as fpCartaoCredito
                ' in the pag list.
                If valorCreditoCliente > 0 Then
                    infoFormaPagamento = infoFormaPagamento & "<MP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "<cMP>03</cMP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "<vMP>" & FormataMoedaMysql(valorCreditoCliente) & "</vMP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "</MP>" & vbCrLf

                    If troco2 > 0 Then
                        If valorCreditoCliente >= troco2 Then valorCreditoCliente = valorCreditoCliente - troco2 : troco2 = 0 Else troco2 = troco2 - valorCreditoCliente : valorCreditoCliente = 0
                    End If

                    If valorCreditoCliente > 0 Then
                        Dim objNota As New Pagamento.pag()
                        objNota.tPag = Pagamento.FormaPagamento.fpCartaoCredito
                        objNota.vPag = Convert.ToDecimal(valorCreditoCliente)
                        listaPagamento.Add(objNota)
                    End If

                End If

                If valorCartaoDebito > 0 Then
                    infoFormaPagamento = infoFormaPagamento & "<MP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "<cMP>04</cMP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "<vMP>" & FormataMoedaMysql(valorCartaoDebito) & "</vMP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "</MP>" & vbCrLf

                    If troco2 > 0 Then
                        If valorCartaoDebito >= troco2 Then valorCartaoDebito = valorCartaoDebito - troco2 : troco2 = 0 Else troco2 = troco2 - valorCartaoDebito : valorCartaoDebito = 0
                    End If

                    If valorCartaoDebito > 0 Then
                        Dim objNota As New Pagamento.pag()
                        objNota.tPag = Pagamento.FormaPagamento.fpCartaoDebito
                        objNota.vPag = Convert.ToDecimal(valorCartaoDebito)
                        listaPagamento.Add(objNota)
                    End If

                End If

                ' Ticket entries are written as code 10 and as fpValeAlimentacao in the pag list.
                If valorTicket > 0 Then
                    infoFormaPagamento = infoFormaPagamento & "<MP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "<cMP>10</cMP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "<vMP>" & FormataMoedaMysql(valorTicket) & "</vMP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "</MP>" & vbCrLf

                    If troco2 > 0 Then
                        If valorTicket >= troco2 Then valorTicket = valorTicket - troco2 : troco2 = 0 Else troco2 = troco2 - valorTicket : valorTicket = 0
                    End If

                    If valorTicket > 0 Then
                        Dim objNota As New Pagamento.pag()
                        objNota.tPag = Pagamento.FormaPagamento.fpValeAlimentacao
                        objNota.vPag = Convert.ToDecimal(valorTicket)
                        listaPagamento.Add(objNota)
                    End If

                End If

                ' Boleto is merged into the catch-all amount here. Both go out as one code 99
                ' element and one fpOutro payment.
                If valorCartaoCredito > 0 Or valorBoleto > 0 Then
                    valorCartaoCredito = valorCartaoCredito + valorBoleto
                    infoFormaPagamento = infoFormaPagamento & "<MP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "<cMP>99</cMP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "<vMP>" & FormataMoedaMysql(valorCartaoCredito) & "</vMP>" & vbCrLf
                    infoFormaPagamento = infoFormaPagamento & "</MP>" & vbCrLf

                    If troco2 > 0 Then
                        If valorCartaoCredito >= troco2 Then valorCartaoCredito = valorCartaoCredito - troco2 : troco2 = 0 Else troco2 = troco2 - valorCartaoCredito : valorCartaoCredito = 0
                    End If

                    If valorCartaoCredito > 0 Then
                        Dim objNota As New Pagamento.pag()
                        objNota.tPag = Pagamento.FormaPagamento.fpOutro
                        objNota.vPag = Convert.ToDecimal(valorCartaoCredito)
                        listaPagamento.Add(objNota)
                    End If

                End If


                infoFormaPagamento = infoFormaPagamento & "</pgto>" & vbCrLf
            Else
                infoFormaPagamento = "<pgto />" & vbCrLf
            End If

            ' The pag list on the shared document is replaced on every call, not appended to.
            NFeDoc._NfeNFCe.infNFe.pag = listaPagamento

            Return infoFormaPagamento
        Catch ex As Exception
            ' On failure the exception is passed on to the caller.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' With no declared return type the result is an Object. It is a Double sum on success, zero
    ''' when the product or IBPT row is missing, and the exception message string on error.
    ''' </summary>
    Public Function CalcularOlhoImposto(CodigoProduto As String, ValorProduto As String)
        Try
            Dim dtProduto As New DataTable
            Dim dtIbpt As New DataTable
            Dim estadual As Double = 0
            Dim federal As Double = 0
            Dim municipal As Double = 0
            Dim origem As String = ""
            Dim chave As String = ""
            Dim imposto As String = ""

            Dim dtImpostoProduto As New DataTable
            Dim dtConfiguracaoNota As New DataTable

            ' Only the first matching product row is used below.
            dtProduto = RealizaConecaoMysqlDinamicaDataTable("select origem_produto,codigo_ncm from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & MySqlHelper.EscapeString(If(CodigoProduto, "")) & "'", 1)
            If dtProduto.Rows.Count > 0 Then
                ' Rates are looked up by the product's NCM and the EstadoEmpresa state. Only the
                ' first returned row is read.
                dtIbpt = RealizaConecaoMysqlDinamicaDataTable("select chave,federal_nacional,federal_importado,estadual,municipal from gw_ncm_ibpt where ncm='" & dtProduto.Rows(0)("codigo_ncm") & "' and estado='" & EstadoEmpresa & "'", 1)
                If dtIbpt.Rows.Count > 0 Then
                    ' When the first character of origem_produto is 6 or 8, the federal_importado
                    ' rate is used. Any other origin uses federal_nacional. The state and
                    ' municipal rates are the same in both branches.
                    If Mid(dtProduto.Rows(0)("origem_produto"), 1, 1) = "6" Or Mid(dtProduto.Rows(0)("origem_produto"), 1, 1) = "8" Then
                        ' Each share comes from CalculaPorcentagemValorReal, passes through
                        ' FormataMoedaBrasil2CasasDecimais, and is read back with CDbl. The sum is
                        ' therefore built from the formatted values, not the raw results.
                        estadual = estadual + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(dtIbpt.Rows(0)("estadual"), ValorProduto)))
                        federal = federal + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(dtIbpt.Rows(0)("federal_importado"), ValorProduto)))
                        municipal = municipal + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(dtIbpt.Rows(0)("municipal"), ValorProduto)))
                    Else
                        estadual = estadual + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(dtIbpt.Rows(0)("estadual"), ValorProduto)))
                        federal = federal + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(dtIbpt.Rows(0)("federal_nacional"), ValorProduto)))
                        municipal = municipal + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(dtIbpt.Rows(0)("municipal"), ValorProduto)))
                    End If
                End If
            End If
            ' The three shares are added into one figure with no split by level.
            Return municipal + federal + estadual
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

End Module
