' Builds the closing parts of a SAT CFe XML document for one order and answers two simple manager
' requests. XmlInformacoesComplementares picks the order's item rows by sales sector, looks up
' each product's NCM and its IBPT rates for EstadoEmpresa, and sums approximate taxes. It returns
' an <infAdic> fragment and also appends the same text, unescaped, to the module-level
' InformacoesComplementares string. XmlFinaliza returns the closing </infCFe> and </CFe> tags, so
' its output goes after the fragment. Every public function here returns an exception's message
' text in place of its normal result.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Xml
Imports System.Security
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.Net.Sockets

Partial Module mdl_sat

#Region "FUNCOES GERENCIADOR SAT XML"

    ''' <summary>
    ''' Returns the &lt;infAdic&gt; fragment for NumeroPedido. SetorVenda chooses the source table:
    ''' "BALCAO", "MESA" or "CARTAO", or "DELIVERY". Any other value leaves TabProdutos empty and
    ''' yields "&lt;infAdic /&gt;". ValorServico is text and only counts for the non-balcao sectors.
    ''' </summary>
    Public Function XmlInformacoesComplementares(ByVal NumeroPedido As String, ByVal SetorVenda As String, ByVal ValorServico As String) As String
        Try

            Dim Tab_Dados_NCM As New DataTable
            Dim Tab_Nota_ibpt As New DataTable
            ' Sums the values taken from the estadual rate column, whatever the name says; the
            ' text prints it next to the label Estadual.
            Dim Soma_Federal_Estadual As Double = 0.0
            ' Sums the values taken from federal_nacional or federal_importado, so it is printed
            ' next to the label Federal.
            Dim Soma_Estadual As Double = 0.0
            Dim Soma_Municipal As Double = 0.0
            ' Each lookup that finds an IBPT row overwrites these, so the last matching item
            ' supplies the key and source shown.
            Dim ChaveIbpt As String = ""
            Dim FonteIbpt As String = ""
            Dim TotalNota As Double = 0.0
            ' Identifying line for the card, table or counter, e.g. "CARTAO: 12/15 \n\r Ctrl:
            ' 500". VB strings have no escapes, so "\n\r" stays as literal backslash characters.
            Dim Ctrfcartao As String = ""
            Dim nodeStr As String = ""
            Dim TabItens As New DataTable
            Dim TabProdutos As New DataTable

            '-----------------------------------------------------------------------
            'TRECHO REALIZA SELECAO DOS ITENS PEDIDO
            '-----------------------------------------------------------------------
            Select Case SetorVenda

                Case "BALCAO"
                    ' Rows are grouped by codigo_produto, with quantity, discount, surcharge and
                    ' total summed; senha is read later from the first row only.
                    TabProdutos = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,descricao_produto,sum(qtd) as qtd,unitario,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,senha from gw_balcao_temp where excluido=0 and baixa=0 and numero_pedido='" & MySqlHelper.EscapeString(NumeroPedido) & "' and idloja='" & MySqlHelper.EscapeString(Idloja) & "' group by codigo_produto", 1)

                ' The first gw_mov_mesas row of the order gives the card number. If that card
                ' belongs to a group in gw_cartaoagrupado, items of every card in the group are
                ' merged; otherwise only this order's items are used.
                Case "MESA", "CARTAO"

                    Dim ControlaMesa As String = ""
                    Dim TabMesasAgrupadas As New DataTable
                    Dim TabCartaoPrincipal As New DataTable
                    Dim TabCartoesAgrupados As New DataTable

                    ''Seleciona o cartao do pedido
                    TabCartaoPrincipal = RealizaConecaoMysqlDinamicaDataTable("select mesa from gw_mov_mesas where excluido=0 and baixa=0 and idloja='" & MySqlHelper.EscapeString(Idloja) & "' and numero_pedido='" & MySqlHelper.EscapeString(NumeroPedido) & "' limit 0,1", 1)

                    'verifica se existe registro
                    If TabCartaoPrincipal.Rows.Count > 0 Then

                        'verifica se cartao e agrupador de outros cartões
                        TabCartoesAgrupados = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & MySqlHelper.EscapeString(TabCartaoPrincipal.Rows(0)("mesa").ToString()) & "' limit 0,1", 1)

                        'verifica se localizou registro
                        If TabCartoesAgrupados.Rows.Count > 0 Then

                            'como é um cartão agrupador, seleciona todos os cartões do agrupador
                            TabMesasAgrupadas = RealizaConecaoMysqlDinamicaDataTable("select cartao from gw_cartaoagrupado where numero='" & MySqlHelper.EscapeString(TabCartoesAgrupados.Rows(0)("Numero").ToString()) & "' order by cartao asc", 1)

                            ' If the group lists no cards, this falls back to the single-order
                            ' query and Ctrfcartao stays empty, so no card line is printed.
                            If TabMesasAgrupadas.Rows.Count > 0 Then

                                ' One pass builds both the label and the WHERE text. For cards 12
                                ' and 15 it gives "CARTAO: 12/15" and "... mesa='12' ... baixa=0
                                ' or ( ... mesa='15' ... baixa=0)". The first clause needs no
                                ' parentheses because SQL AND binds tighter than OR.
                                For i = 0 To TabMesasAgrupadas.Rows.Count - 1
                                    If Ctrfcartao = "" Then
                                        Ctrfcartao = SetorVenda & ": " & TabMesasAgrupadas.Rows(i)("cartao")
                                    Else
                                        Ctrfcartao = Ctrfcartao & "/" & TabMesasAgrupadas.Rows(i)("cartao")
                                    End If

                                    If ControlaMesa = "" Then
                                        ControlaMesa = " excluido=0 and finalizado=1 and mesa='" & MySqlHelper.EscapeString(TabMesasAgrupadas.Rows(i)("cartao").ToString()) & "' and idloja='" & MySqlHelper.EscapeString(Idloja) & "' and baixa=0"
                                    Else
                                        ControlaMesa = ControlaMesa & " or ( excluido=0 and finalizado=1 and mesa='" & MySqlHelper.EscapeString(TabMesasAgrupadas.Rows(i)("cartao").ToString()) & "' and idloja='" & MySqlHelper.EscapeString(Idloja) & "' and baixa=0)"
                                    End If
                                Next

                                Ctrfcartao = Ctrfcartao & " \n\r Ctrl: " & NumeroPedido

                                ' The grouped query filters by card, finalizado=1 and baixa=0 but
                                ' not by numero_pedido, so it takes every such row of those cards
                                ' whatever their order number.
                                TabProdutos = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,descricao_produto,sum(qtd) as qtd,unitario,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total from gw_mov_mesas where " & ControlaMesa & " group by codigo_produto", 1)

                            Else

                                TabProdutos = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,descricao_produto,sum(qtd) as qtd,unitario,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total from gw_mov_mesas where excluido=0 and finalizado=1 and numero_pedido='" & MySqlHelper.EscapeString(NumeroPedido) & "' and idloja='" & MySqlHelper.EscapeString(Idloja) & "' group by codigo_produto", 1)

                            End If

                        Else

                            Ctrfcartao = SetorVenda & ": " & TabCartaoPrincipal.Rows(0)("mesa") & " \n\r " & " Ctrl: " & NumeroPedido

                            TabProdutos = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,descricao_produto,sum(qtd) as qtd,unitario,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total from gw_mov_mesas where excluido=0 and finalizado=1 and numero_pedido='" & MySqlHelper.EscapeString(NumeroPedido) & "' and idloja='" & MySqlHelper.EscapeString(Idloja) & "' group by codigo_produto", 1)

                        End If

                    Else

                        ' This message is returned as the result in place of XML when the order
                        ' has no row in gw_mov_mesas.
                        Return "NAO FOI ENCONTRADO O NUMERO DA MESA / CARTÃO"

                    End If

                Case "DELIVERY"

                    ' Aliases descricao and total_produto so delivery rows carry the same column
                    ' names the loop below reads. No Ctrfcartao line is built for delivery.
                    TabProdutos = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,descricao as descricao_produto,sum(qtd) as qtd,unitario,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total_produto) as total from gw_pedidodelivery_local where excluido=0 and finalizado=1 and numero_pedido='" & MySqlHelper.EscapeString(NumeroPedido) & "' and idloja='" & MySqlHelper.EscapeString(Idloja) & "' group by codigo_produto", 1)

            End Select

            '-----------------------------------------------------------------------
            'TRECHO REALIZA MONTAGEM DO XML
            '-----------------------------------------------------------------------
            If TabProdutos.Rows.Count > 0 Then

                nodeStr = "<infAdic>" & vbNewLine

                ' A senha above zero is printed with the control number; zero prints only the
                ' control number.
                If SetorVenda = "BALCAO" Then
                    If CDbl(TabProdutos.Rows(0)("senha")) > 0 Then
                        Ctrfcartao = "Balcao SENHA: " & TabProdutos.Rows(0)("senha") & " \n\r " & "Ctrl: " & NumeroPedido
                    Else
                        Ctrfcartao = "Balcao " & "Ctrl: " & NumeroPedido
                    End If
                End If

                ' For each item, the product row gives the NCM, which with EstadoEmpresa selects
                ' the IBPT row. A missing product or IBPT row skips that item's taxes, but its
                ' total still counts in TotalNota.
                For g = 0 To TabProdutos.Rows.Count - 1
                    Tab_Dados_NCM = RealizaConecaoMysqlDinamicaDataTable("select origem_produto,codigo_ncm from gw_produto where excluido=0 and idloja='" & MySqlHelper.EscapeString(Idloja) & "' and codigo='" & MySqlHelper.EscapeString(TabProdutos.Rows(g)("codigo_produto").ToString()) & "'", 1)
                    If Tab_Dados_NCM.Rows.Count > 0 Then
                        Tab_Nota_ibpt = RealizaConecaoMysqlDinamicaDataTable("select chave,federal_nacional,federal_importado,estadual,municipal,fonte from gw_ncm_ibpt where ncm='" & MySqlHelper.EscapeString(Tab_Dados_NCM.Rows(0)("codigo_ncm").ToString()) & "' and estado='" & MySqlHelper.EscapeString(EstadoEmpresa) & "'", 1)
                        If Tab_Nota_ibpt.Rows.Count > 0 Then
                            ' When the first character of origem_produto is "6" or "8", the
                            ' federal part comes from federal_importado; otherwise it comes from
                            ' federal_nacional. The estadual and municipal parts are the same in
                            ' both branches.
                            If Mid(Tab_Dados_NCM.Rows(0)("origem_produto"), 1, 1) = "6" Or Mid(Tab_Dados_NCM.Rows(0)("origem_produto"), 1, 1) = "8" Then
                                ' Each amount passes through FormataMoedaBrasil2CasasDecimais and
                                ' back through CDbl before it is added, so that formatting applies
                                ' per item rather than to the final sum.
                                Soma_Federal_Estadual = Soma_Federal_Estadual + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(Tab_Nota_ibpt.Rows(0)("estadual"), TabProdutos.Rows(g)("total"))))
                                Soma_Estadual = Soma_Estadual + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(Tab_Nota_ibpt.Rows(0)("federal_importado"), TabProdutos.Rows(g)("total"))))
                                Soma_Municipal = Soma_Municipal + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(Tab_Nota_ibpt.Rows(0)("municipal"), TabProdutos.Rows(g)("total"))))
                            Else
                                Soma_Federal_Estadual = Soma_Federal_Estadual + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(Tab_Nota_ibpt.Rows(0)("estadual"), TabProdutos.Rows(g)("total"))))
                                Soma_Estadual = Soma_Estadual + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(Tab_Nota_ibpt.Rows(0)("federal_nacional"), TabProdutos.Rows(g)("total"))))
                                Soma_Municipal = Soma_Municipal + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(Tab_Nota_ibpt.Rows(0)("municipal"), TabProdutos.Rows(g)("total"))))
                            End If
                            ChaveIbpt = Tab_Nota_ibpt.Rows(0)("chave")
                            FonteIbpt = Tab_Nota_ibpt.Rows(0)("fonte")
                        End If
                    End If
                    ' Example: items totalling 30.00 and 20.50 give TotalNota 50.50, which is the
                    ' base for the percentage printed below.
                    TotalNota = TotalNota + CDbl(TabProdutos.Rows(g)("total"))
                Next

                ' Only table, card and delivery orders carry a service fee; balcao orders never
                ' add one.
                Select Case SetorVenda
                    Case "MESA", "CARTAO", "DELIVERY"
                        ' IsNumeric guards the implicit string-to-number conversions in the
                        ' comparison and the sums below. Empty or non-numeric text skips the fee
                        ' entirely.
                        If IsNumeric(ValorServico) Then
                            If ValorServico > 0 Then
                                ' Product code 9999 supplies the NCM and origin used to tax the
                                ' fee. If it is missing, the fee still enters TotalNota but adds
                                ' no tax.
                                Tab_Dados_NCM = RealizaConecaoMysqlDinamicaDataTable("select origem_produto,codigo_ncm from gw_produto where excluido=0 and idloja='" & MySqlHelper.EscapeString(Idloja) & "' and codigo='9999'", 1)
                                If Tab_Dados_NCM.Rows.Count > 0 Then
                                    Tab_Nota_ibpt = RealizaConecaoMysqlDinamicaDataTable("select chave,federal_nacional,federal_importado,estadual,municipal,fonte from gw_ncm_ibpt where ncm='" & MySqlHelper.EscapeString(Tab_Dados_NCM.Rows(0)("codigo_ncm").ToString()) & "' and estado='" & MySqlHelper.EscapeString(EstadoEmpresa) & "'", 1)
                                    If Tab_Nota_ibpt.Rows.Count > 0 Then
                                        If Mid(Tab_Dados_NCM.Rows(0)("origem_produto"), 1, 1) = "6" Or Mid(Tab_Dados_NCM.Rows(0)("origem_produto"), 1, 1) = "8" Then
                                            Soma_Federal_Estadual = Soma_Federal_Estadual + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(Tab_Nota_ibpt.Rows(0)("estadual"), ValorServico)))
                                            Soma_Estadual = Soma_Estadual + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(Tab_Nota_ibpt.Rows(0)("federal_importado"), ValorServico)))
                                            Soma_Municipal = Soma_Municipal + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(Tab_Nota_ibpt.Rows(0)("municipal"), ValorServico)))
                                        Else
                                            Soma_Federal_Estadual = Soma_Federal_Estadual + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(Tab_Nota_ibpt.Rows(0)("estadual"), ValorServico)))
                                            Soma_Estadual = Soma_Estadual + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(Tab_Nota_ibpt.Rows(0)("federal_nacional"), ValorServico)))
                                            Soma_Municipal = Soma_Municipal + CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(Tab_Nota_ibpt.Rows(0)("municipal"), ValorServico)))
                                        End If

                                        ' Only the source is refreshed here; ChaveIbpt keeps the
                                        ' key of the last item that matched.
                                        FonteIbpt = Tab_Nota_ibpt.Rows(0)("fonte")
                                    End If
                                End If
                                ' VB converts the text to a number here, e.g. 50.50 + "5.05" gives
                                ' 55.55.
                                TotalNota = TotalNota + ValorServico
                            End If
                        End If
                End Select

                nodeStr += "<infCpl>"

                ' When present, the card or counter line is the first text inside <infCpl>.
                If Ctrfcartao <> "" Then
                    nodeStr = nodeStr & Ctrfcartao & " \n\r "
                    ' This function only appends to InformacoesComplementares; it never clears it.
                    InformacoesComplementares = InformacoesComplementares & Ctrfcartao & " \n\r "
                End If

                ' The XML copy passes through SecurityElement.Escape so characters such as < and &
                ' cannot break the element; the plain-text copy keeps the raw text.
                nodeStr = nodeStr & "EvraFen vr " & SecurityElement.Escape(NomeVersaoGw) & " www.sistemapdv.example \n\r "
                InformacoesComplementares = InformacoesComplementares & "EvraFen vr " & NomeVersaoGw & " www.sistemapdv.example \n\r "

                ' Empty promotional lines are skipped, so no blank separators appear.
                If MensagemPromocionalEcfLinha1 <> "" Then
                    nodeStr = nodeStr & SecurityElement.Escape(MensagemPromocionalEcfLinha1) & " \n\r "
                    InformacoesComplementares = InformacoesComplementares & MensagemPromocionalEcfLinha1 & " \n\r "
                End If
                If MensagemPromocionalEcfLinha2 <> "" Then
                    nodeStr = nodeStr & SecurityElement.Escape(MensagemPromocionalEcfLinha2) & " \n\r "
                    InformacoesComplementares = InformacoesComplementares & MensagemPromocionalEcfLinha2 & " \n\r "
                End If
                If MensagemPromocionalEcfLinha3 <> "" Then
                    nodeStr = nodeStr & SecurityElement.Escape(MensagemPromocionalEcfLinha3) & " \n\r "
                    InformacoesComplementares = InformacoesComplementares & MensagemPromocionalEcfLinha3 & " \n\r "
                End If

                ' Plain-text copy of the tax summary: Soma_Estadual precedes " Federal" and
                ' Soma_Federal_Estadual precedes " Estadual". The cupom total also adds
                ' Soma_Municipal, and ObterPorcentagemValor relates it to TotalNota.
                InformacoesComplementares = InformacoesComplementares & "*Valor aproximado dos tributos dos itens \n\r " & "Trib aprox R$: " & FormataMoedaBrasil2CasasDecimais(CStr(Soma_Estadual)) & " Federal e " & FormataMoedaBrasil2CasasDecimais(CStr(Soma_Federal_Estadual)) & " Estadual \n\r " & "Fonte: " & FonteIbpt & " " & ChaveIbpt & " \n\r " & "Valor aproximado dos tributos deste cupom R$ " & FormataMoedaBrasil2CasasDecimais(Soma_Federal_Estadual + Soma_Estadual + Soma_Municipal) & "(" & FormataMoedaBrasil2CasasDecimais(ObterPorcentagemValor(Soma_Federal_Estadual + Soma_Estadual + Soma_Municipal, TotalNota)) & "%)" & " \n\r (conforme Lei Fed. 12.741/2012)"
                ' Same wording as the plain-text copy, but closed with </infCpl>. Keep both
                ' strings in step when changing the text.
                nodeStr = nodeStr & "*Valor aproximado dos tributos dos itens \n\r " & _
                "Trib aprox R$: " & _
                FormataMoedaBrasil2CasasDecimais(CStr(Soma_Estadual)) & _
                " Federal e " & _
                FormataMoedaBrasil2CasasDecimais(CStr(Soma_Federal_Estadual)) & _
                " Estadual \n\r " & _
                "Fonte: " & _
                FonteIbpt & _
                " " & ChaveIbpt & " \n\r " & _
                "Valor aproximado dos tributos deste cupom R$ " & _
                FormataMoedaBrasil2CasasDecimais(Soma_Federal_Estadual + Soma_Estadual + Soma_Municipal) & "(" & _
                FormataMoedaBrasil2CasasDecimais(ObterPorcentagemValor(Soma_Federal_Estadual + Soma_Estadual + Soma_Municipal, TotalNota)) & "%)" & _
                " \n\r (conforme Lei Fed. 12.741/2012)</infCpl>" & vbNewLine

                nodeStr = nodeStr & "</infAdic>" & vbNewLine

            Else

                ' No item rows, whether from an unknown sector or empty queries, still produce a
                ' valid empty element.
                nodeStr = "<infAdic />" & vbNewLine

            End If

            Return nodeStr

        Catch ex As Exception
            ' The exception message comes back as the result, so callers cannot tell it from XML
            ' by type, only by content.
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Closes the infCFe and CFe elements that the preceding XML pieces left open; it has no
    ''' trailing newline after &lt;/CFe&gt;.
    ''' </summary>
    Public Function XmlFinaliza() As String
        Try
            Dim nodeStr As String
            'finaliza CFe
            nodeStr = "</infCFe>" & vbNewLine
            nodeStr = nodeStr & "</CFe>"

            Return nodeStr

        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

#End Region

#Region "FUNCOES PARA O GERENCIADOR"

    ''' <summary>
    ''' Always answers "ATIVO", logging the request and the reply only when GravaLogSat is set.
    ''' </summary>
    Public Function SatGerenciadorAtivo() As String
        Try

            If GravaLogSat = True Then
                SatGravaLog("SOLICITACAO SatGerenciadorAtivo: ")
            End If

            If GravaLogSat = True Then
                SatGravaLog("RETORNO: ATIVO")
            End If

            Return "ATIVO"

        Catch ex As Exception

            ' The failure is logged even when GravaLogSat is off.
            SatGravaLog("RETORNO: " & ex.Message)

            Return ex.Message

        End Try
    End Function

    ''' <summary>
    ''' Removes dllsat.cnf from the application folder and answers "OK" whether or not the file
    ''' existed. A failed delete lands in Catch and returns the exception message.
    ''' </summary>
    Public Function SatConfiguraPorta(ByVal PortaSerial As String) As String
        Try

            If GravaLogSat = True Then
                SatGravaLog("SOLICITACAO SatConfiguraPorta: " & PortaSerial)
            End If

            ' Application.StartupPath is the folder of the running executable, so the file is
            ' looked up there and not in the current directory.
            If File.Exists(Application.StartupPath & "\dllsat.cnf") = True Then
                File.Delete(Application.StartupPath & "\dllsat.cnf")
            End If

            If GravaLogSat = True Then
                SatGravaLog("RETORNO: OK")
            End If

            Return "OK"

        Catch ex As Exception

            SatGravaLog("RETORNO: " & ex.Message)

            Return ex.Message

        End Try
    End Function

#End Region

End Module
