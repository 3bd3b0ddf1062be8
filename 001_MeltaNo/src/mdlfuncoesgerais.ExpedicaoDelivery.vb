' Prints a delivery dispatch slip for one order through a management report on the fiscal printer,
' and checks whether an order still has open items. The slip builder reads the order's payment
' header, then the customer, and only then opens the report. It prints the header and address,
' walks the order's top-level item rows (pizzas with their parts, combos with their members, plain
' items with price), then prints totals taken from the delivery form's labels, the payments and
' any change due. Every printer call that fails releases the printer with EcfLiberacao(False) and
' returns False. The SQL helpers here build queries by concatenating values escaped with
' TextoConsultaDelivery.
Partial Module mdlfuncoesgerais

    Public Function VendasDeliveryImprimeExpedicao(ByVal NumeroPedidoMesa As String, Optional ByVal opcaoBaixa As String = "0") As Boolean

        Try

            Dim TabelaImpressao As New DataTable
            Dim TabelaImpressaoCliente As New DataTable
            Dim NumeroPedido_temp As String = ""
            Dim dadoscliente As New DataTable

            Dim LinhaImpressao As String = ""

            Dim Descricao As String


            Dim TamanhoPedaco As String

            Dim Tabela As New DataTable

            Dim TabelaComanda As New DataTable

            Dim TotalRecebido As Double

            ' The header row is chosen by baixa state (opcaoBaixa, "0" unless given), order number
            ' and the current store; only row 0 is used even if several match.
            TabelaImpressao = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pagamento_delivery_local where baixa='" & TextoConsultaDelivery(opcaoBaixa) & "' and numero_pedido='" & TextoConsultaDelivery(NumeroPedidoMesa) & "' and idloja='" & Idloja & "'", 1, 30, True)

            If TabelaImpressao.Rows.Count > 0 Then

                ' Payments are looked up later by this temporary order number, not by
                ' NumeroPedidoMesa.
                NumeroPedido_temp = TabelaImpressao.Rows(0)("numero_pedido_temp")


                ' The customer is found through the header's codigo_cliente; with no customer row
                ' the function returns False before any printing starts.
                dadoscliente = RealizaConecaoMysqlDinamicaDataTable("select * from gw_clientes where id='" & TextoConsultaDelivery(TabelaImpressao.Rows(0)("codigo_cliente")) & "'", 1, 30, True)

                If dadoscliente.Rows.Count > 0 Then


                    ' The report is opened only after both lookups succeed, so an order without a
                    ' header or customer never touches the printer.
                    If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) = False Then
                        EcfLiberacao(False)
                        Return False
                    End If

                    LinhaImpressao = "<e>EXPEDICAO</e>"

                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                        EcfLiberacao(False)
                        Return False
                    End If

                    LinhaImpressao = "N.Ctrl: <e>" & TabelaImpressao.Rows(0)("numero_controle") & "</e>"

                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                        EcfLiberacao(False)
                        Return False
                    End If

                    LinhaImpressao = "N.Interno: " & NumeroPedidoMesa

                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                        EcfLiberacao(False)
                        Return False
                    End If

                    ' The date part is the first ten characters of data_operacao as text, and the
                    ' time part is the five characters starting at position 12.
                    LinhaImpressao = "Data Pedido: " & Mid(TabelaImpressao.Rows(0)("data_operacao"), 1, 10) & " <e>" & Mid(TabelaImpressao.Rows(0)("data_operacao"), 12, 5) & "</e>"
                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                        EcfLiberacao(False)
                        Return False
                    End If

                    ' The date shown here comes from data_operacao; only the time part is taken
                    ' from previsao_entrega.
                    LinhaImpressao = "Prv.Entrega: " & Mid(TabelaImpressao.Rows(0)("data_operacao"), 1, 10) & " <e>" & Mid(TabelaImpressao.Rows(0)("previsao_entrega"), 12, 5) & "</e>"
                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                        EcfLiberacao(False)
                        Return False
                    End If

                    LinhaImpressao = "Nome: " & dadoscliente.Rows(0)("Titulo") & " " & dadoscliente.Rows(0)("Nome") & " " & dadoscliente.Rows(0)("sobrenome")
                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                        EcfLiberacao(False)
                        Return False
                    End If
                    LinhaImpressao = "Ddd: " & dadoscliente.Rows(0)("dddfixo") & " " & "Telefone: " & dadoscliente.Rows(0)("Telefone")

                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                        EcfLiberacao(False)
                        Return False
                    End If

                    LinhaImpressao = "End: " & dadoscliente.Rows(0)("Endereco") & " " & "Numero: " & dadoscliente.Rows(0)("Numero")

                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                        EcfLiberacao(False)
                        Return False
                    End If

                    LinhaImpressao = "Compl: " & dadoscliente.Rows(0)("Complemento")

                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                        EcfLiberacao(False)
                        Return False
                    End If

                    LinhaImpressao = "Ref: " & dadoscliente.Rows(0)("referencia") & vbNewLine

                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                        EcfLiberacao(False)
                        Return False
                    End If

                    LinhaImpressao = "Bairro: " & dadoscliente.Rows(0)("Bairro") & " " & "Cidade: " & dadoscliente.Rows(0)("Cidade")

                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                        EcfLiberacao(False)
                        Return False
                    End If


                    LinhaImpressao = "Obs: " & dadoscliente.Rows(0)("observacao")

                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                        EcfLiberacao(False)
                        Return False
                    End If

                    ' pedido_web is compared as text, so only a value that converts to "1" adds
                    ' this line.
                    If TabelaImpressao.Rows(0)("pedido_web") = "1" Then


                        LinhaImpressao = "Pedido Realizado pela Internet"
                        If EcfRelatorioImprime(LinhaImpressao) = False Then
                            EcfLiberacao(False)
                            Return False
                        End If

                    End If

                    LinhaImpressao = "----------------------------------------"

                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                        EcfLiberacao(False)
                        Return False
                    End If

                    LinhaImpressao = ""
                    Dim EspacoDescricao As Integer = 0


                    Dim Tabela_pizza As New DataTable, Tabela_combo As New DataTable

                    Dim c_xy As Integer = 0, tabelabordda As New DataTable

                    ' Only top-level rows are listed: pizza_master=0 excludes pizza parts and
                    ' id_combo=0 excludes combo members, which are fetched per parent row in the
                    ' loop below.
                    Tabela = RealizaConecaoMysqlDinamicaDataTable("select descricao,qtd,(total_produto) as total,pizza,id_pizza_master,pizza_pedaco,combo,id_combo,obs_produto from gw_pedidodelivery_local where baixa='" & TextoConsultaDelivery(opcaoBaixa) & "' and excluido=0 and pizza_master=0 and numero_pedido='" & TextoConsultaDelivery(NumeroPedidoMesa) & "' and id_combo=0 and idloja='" & Idloja & "'", 1, 30, True)

                    If Tabela.Rows.Count > 0 Then

                        For xy As Integer = 0 To Tabela.Rows.Count - 1 Step 1

                            ' Each row takes one of three layouts: pizza with its parts, combo
                            ' with its members, or a plain priced item.
                            If Tabela.Rows(xy)("pizza") = 1 Then

                                ' A pizza block is framed by these short dashed lines above the
                                ' pizza and after its parts.
                                LinhaImpressao = "               ----------"

                                If EcfRelatorioImprime(LinhaImpressao) = False Then
                                    EcfLiberacao(False)
                                    Return False
                                End If


                                LinhaImpressao = ""

                                ' pizza_pedaco values 1 to 4 become the fraction text "1/1" to
                                ' "1/4" printed in the right column of the pizza line and of each
                                ' flavour line.
                                If Tabela.Rows(xy)("pizza_pedaco") = "1" Then

                                    TamanhoPedaco = "1/1"

                                End If

                                If Tabela.Rows(xy)("pizza_pedaco") = "2" Then

                                    TamanhoPedaco = "1/2"

                                End If

                                If Tabela.Rows(xy)("pizza_pedaco") = "3" Then

                                    TamanhoPedaco = "1/3"

                                End If

                                If Tabela.Rows(xy)("pizza_pedaco") = "4" Then

                                    TamanhoPedaco = "1/4"

                                End If

                                ' Name is cut to 35 characters and padded to column 40 before the
                                ' fraction; a 20-character name gives 40 - 20 = 20 spaces, so the
                                ' fraction starts at position 41.
                                EspacoDescricao = 40 - Len(Mid(Tabela.Rows(xy)("Descricao"), 1, 35))

                                LinhaImpressao = Mid(Tabela.Rows(xy)("Descricao"), 1, 35) & Space(EspacoDescricao) & TamanhoPedaco
                                If EcfRelatorioImprime(LinhaImpressao) = False Then
                                    EcfLiberacao(False)
                                    Return False
                                End If


                                ' Parts are the rows whose pizza_master equals this row's
                                ' id_pizza_master, sorted ascending by borda so that rows with
                                ' borda 0 come before those with higher values.
                                Tabela_pizza = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pedidodelivery_local where excluido=0 and numero_pedido='" & TextoConsultaDelivery(NumeroPedidoMesa) & "' and " &
         "pizza_master='" & TextoConsultaDelivery(Tabela.Rows(xy)("id_pizza_master")) & "' order by borda asc", 1, 30, True)

                                If Tabela_pizza.Rows.Count > 0 Then


                                    For c_xy = 0 To Tabela_pizza.Rows.Count - 1

                                        EspacoDescricao = 40 - Len(Mid(Tabela_pizza.Rows(c_xy)("Descricao"), 1, 35))
                                        If EspacoDescricao <= 0 Then
                                            EspacoDescricao = 1
                                        End If

                                        ' Rows with borda 0 are flavours and repeat the fraction;
                                        ' any other borda value prints only the first 40
                                        ' characters of its description.
                                        If Tabela_pizza.Rows(c_xy)("borda") = 0 Then
                                            LinhaImpressao = Mid(Tabela_pizza.Rows(c_xy)("Descricao"), 1, 35) & Space(EspacoDescricao) & TamanhoPedaco
                                        Else

                                            LinhaImpressao = Mid(Tabela_pizza.Rows(c_xy)("Descricao"), 1, 40)

                                        End If


                                        If EcfRelatorioImprime(LinhaImpressao) = False Then
                                            EcfLiberacao(False)
                                            Return False
                                        End If

                                    Next


                                    ' The closing dashed line is printed only when the pizza has
                                    ' at least one part row.
                                    LinhaImpressao = "               ----------"
                                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                                        EcfLiberacao(False)
                                        Return False
                                    End If
                                    LinhaImpressao = ""
                                End If

                            Else

                                ' A positive combo value marks the parent of a combo; its members
                                ' are the rows whose id_combo equals that value.
                                If Tabela.Rows(xy)("combo") > 0 Then


                                    EspacoDescricao = 40 - Len(Mid(Tabela.Rows(xy)("Descricao"), 1, 35))

                                    If EspacoDescricao <= 0 Then
                                        EspacoDescricao = 1
                                    End If

                                    ' The combo line shows the name padded to column 40 followed
                                    ' by the quantity and no price.
                                    LinhaImpressao = Mid(Tabela.Rows(xy)("Descricao"), 1, 35) & Space(EspacoDescricao) & Tabela.Rows(xy)("Qtd")

                                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                                        EcfLiberacao(False)
                                        Return False
                                    End If

                                    Tabela_combo = RealizaConecaoMysqlDinamicaDataTable("select descricao,qtd from gw_pedidodelivery_local where excluido=0 and id_combo='" & TextoConsultaDelivery(Tabela.Rows(xy)("combo")) & "'", 1, 30, True)

                                    If Tabela_combo.Rows.Count > 0 Then

                                        For c_xy = 0 To Tabela_combo.Rows.Count - 1 Step 1
                                            ' The ">> " prefix counts toward the 35-character cut,
                                            ' leaving 32 characters of the member's name.
                                            EspacoDescricao = 40 - Len(Mid(">> " & Tabela_combo.Rows(c_xy)("Descricao"), 1, 35))

                                            LinhaImpressao = Mid(">> " & Tabela_combo.Rows(c_xy)("Descricao"), 1, 35) & Space(EspacoDescricao) & Tabela_combo.Rows(c_xy)("Qtd")

                                            If EcfRelatorioImprime(LinhaImpressao) = False Then
                                                EcfLiberacao(False)
                                                Return False
                                            End If
                                        Next

                                        ' The full-width separator after a combo prints only when
                                        ' members were found.
                                        LinhaImpressao = "----------------------------------------"

                                        If EcfRelatorioImprime(LinhaImpressao) = False Then
                                            EcfLiberacao(False)
                                            Return False
                                        End If
                                        LinhaImpressao = ""


                                    End If


                                Else
                                    ' Plain items use a 26-character name with the quantity ending
                                    ' at column 32; a 26-character name and quantity "2" give 32 -
                                    ' (26 + 1) = 5 spaces.
                                    EspacoDescricao = 32 - (Len(Mid(Tabela.Rows(xy)("Descricao"), 1, 26)) + Len(Tabela.Rows(xy)("Qtd")))
                                    If EspacoDescricao <= 0 Then
                                        EspacoDescricao = 1
                                    End If

                                    ' The price is right-aligned in a 7-character field; "12,50"
                                    ' (5 characters) gives 2 spaces, so the whole line is 26 + 5 +
                                    ' 1 + 2 + 5 = 39 characters.
                                    c_xy = 7 - Len(FormataMoedaBrasil2CasasDecimais(Tabela.Rows(xy)("total")))
                                    If c_xy <= 0 Then
                                        c_xy = 1
                                    End If

                                    LinhaImpressao = Mid(Tabela.Rows(xy)("Descricao"), 1, 26) & Space(EspacoDescricao) & Tabela.Rows(xy)("Qtd") & Space(c_xy) & FormataMoedaBrasil2CasasDecimais(Tabela.Rows(xy)("total"))
                                    If EcfRelatorioImprime(LinhaImpressao) = False Then
                                        EcfLiberacao(False)
                                        Return False
                                    End If

                                    ' Observations are printed only for plain items, on their own
                                    ' line after the item.
                                    If Tabela.Rows(xy)("obs_produto") <> "" Then

                                        If EcfRelatorioImprime("OBS>>" & Tabela.Rows(xy)("obs_produto")) = False Then
                                            EcfLiberacao(False)
                                            Return False
                                        End If

                                    End If

                                End If

                            End If

                        Next

                        LinhaImpressao = ""

                        ' Separator between the item list and the totals block; it and everything
                        ' below is printed only when the order has at least one top-level item.
                        LinhaImpressao = "----------------------------------------"

                        If EcfRelatorioImprime(LinhaImpressao) = False Then
                            EcfLiberacao(False)
                            Return False
                        End If

                        LinhaImpressao = ""
                        ' Totals are the texts shown on the delivery form's labels when this runs,
                        ' not sums of the rows printed above; "Total Produto: " is 15 characters,
                        ' so a value "42,50" gets 40 - 20 = 20 spaces and ends at column 40.
                        EspacoDescricao = 40 - (Len(Mid("Total Produto: ", 1, 35)) + Len(frm_vendas_delivery.lbltotalprodutos.Text))
                        If EspacoDescricao <= 0 Then
                            EspacoDescricao = 1
                        End If

                        LinhaImpressao = "Total Produto: " & Space(EspacoDescricao) & frm_vendas_delivery.lbltotalprodutos.Text

                        If EcfRelatorioImprime(LinhaImpressao) = False Then
                            EcfLiberacao(False)
                            Return False
                        End If

                        ' Each total line uses the same right-alignment to column 40, with at
                        ' least one space kept between label and value.
                        EspacoDescricao = 40 - (Len(Mid("Servico: ", 1, 35)) + Len(frm_vendas_delivery.lbltaxa.Text))
                        If EspacoDescricao <= 0 Then
                            EspacoDescricao = 1
                        End If


                        LinhaImpressao = "Servico: " & Space(EspacoDescricao) & frm_vendas_delivery.lbltaxa.Text & ""

                        If EcfRelatorioImprime(LinhaImpressao) = False Then
                            EcfLiberacao(False)
                            Return False
                        End If

                        EspacoDescricao = 40 - (Len(Mid("Acrescimo: ", 1, 35)) + Len(frm_vendas_delivery.lblacrescimo.Text))
                        If EspacoDescricao <= 0 Then
                            EspacoDescricao = 1
                        End If

                        LinhaImpressao = "Acrescimo: " & Space(EspacoDescricao) & frm_vendas_delivery.lblacrescimo.Text & ""

                        If EcfRelatorioImprime(LinhaImpressao) = False Then
                            EcfLiberacao(False)
                            Return False
                        End If

                        EspacoDescricao = 40 - (Len(Mid("Desconto: ", 1, 35)) + Len(frm_vendas_delivery.lbldesconto.Text))
                        If EspacoDescricao <= 0 Then
                            EspacoDescricao = 1
                        End If
                        If EspacoDescricao <= 0 Then
                            EspacoDescricao = 1
                        End If

                        LinhaImpressao = "Desconto: " & Space(EspacoDescricao) & frm_vendas_delivery.lbldesconto.Text & ""

                        If EcfRelatorioImprime(LinhaImpressao) = False Then
                            EcfLiberacao(False)
                            Return False
                        End If


                        EspacoDescricao = 40 - (Len(Mid("Liquido: ", 1, 35)) + Len(frm_vendas_delivery.lbltotal.Text))
                        If EspacoDescricao <= 0 Then
                            EspacoDescricao = 1
                        End If


                        ' The net total is wrapped in the same <e> markup used for the slip's
                        ' other highlighted values.
                        LinhaImpressao = "Liquido: " & Space(EspacoDescricao) & "<e>" & frm_vendas_delivery.lbltotal.Text & "</e>"

                        If EcfRelatorioImprime(LinhaImpressao) = False Then
                            EcfLiberacao(False)
                            Return False
                        End If

                        LinhaImpressao = ""
                        ' This heading goes through EcfRelatorioGerencial instead of
                        ' EcfRelatorioImprime, with the same failure handling.
                        LinhaImpressao = "Forma Pag: "
                        If EcfRelatorioGerencial(LinhaImpressao) = False Then
                            EcfLiberacao(False)
                            Return False
                        End If

                        ' Payments are the non-excluded cash detail rows of this store linked to
                        ' the temporary order number read from the header.
                        Dim tabelabaixapgto As DataTable = RealizaConecaoMysqlDinamicaDataTable("select Descricao,valor from gw_caixa_detalha where numero_pedido='" & TextoConsultaDelivery(NumeroPedido_temp) & "' and idloja='" & Idloja & "' and excluido=0", 1, 30, True)

                        If tabelabaixapgto.Rows.Count > 0 Then

                            For e As Integer = 0 To tabelabaixapgto.Rows.Count - 1 Step 1
                                ' Each payment line is the description (up to 35 characters) and
                                ' its formatted value right-aligned to column 40, while the raw
                                ' values are summed into TotalRecebido.
                                EspacoDescricao = 40 - (Len(Mid(tabelabaixapgto.Rows(e)("Descricao"), 1, 35)) + Len(FormataMoedaBrasil2CasasDecimais(tabelabaixapgto.Rows(e)("Valor"))))
                                If EspacoDescricao <= 0 Then
                                    EspacoDescricao = 1
                                End If


                                LinhaImpressao = Mid(tabelabaixapgto.Rows(e)("Descricao"), 1, 35) & Space(EspacoDescricao) & "<e>" & FormataMoedaBrasil2CasasDecimais(tabelabaixapgto.Rows(e)("Valor")) & "</e>"
                                If EcfRelatorioImprime(LinhaImpressao) = False Then
                                    EcfLiberacao(False)
                                    Return False
                                End If

                                TotalRecebido = TotalRecebido + tabelabaixapgto.Rows(e)("Valor")

                            Next

                            ' The form's net total text is converted to a number for this
                            ' comparison; change is printed only when payments exceed it, for
                            ' example 50 received against 42.5 prints 7.5 formatted as currency.
                            If TotalRecebido > frm_vendas_delivery.lbltotal.Text Then

                                Dim falta As String = TotalRecebido - frm_vendas_delivery.lbltotal.Text

                                EspacoDescricao = 40 - (Len(Mid("Leva Troco de:", 1, 35)) + Len(FormataMoedaBrasil2CasasDecimais(falta)))
                                If EspacoDescricao <= 0 Then
                                    EspacoDescricao = 1
                                End If


                                LinhaImpressao = Mid("Leva Troco de:", 1, 35) & Space(EspacoDescricao) & "<e>" & FormataMoedaBrasil2CasasDecimais(falta) & "</e>"

                                If EcfRelatorioImprime(LinhaImpressao) = False Then
                                    EcfLiberacao(False)
                                    Return False
                                End If

                            End If

                        End If

                        LinhaImpressao = ""

                        ' Orders placed over the internet also print the header's obsweb text at
                        ' the end of the slip.
                        If TabelaImpressao.Rows(0)("pedido_web") = "1" Then


                            LinhaImpressao = TabelaImpressao.Rows(0)("obsweb")
                            If EcfRelatorioImprime(LinhaImpressao) = False Then
                                EcfLiberacao(False)
                                Return False
                            End If

                            LinhaImpressao = ""

                        End If


                        ' The report is closed here, after every line has printed.
                        EcfRelatorioFecha()


                        Return True

                    End If

                    ' With no top-level item rows the report opened above is closed and the
                    ' function reports failure.
                    EcfRelatorioFecha()
                    Return False

                End If

                ' No customer row: nothing was printed and the report was never opened.
                Return False

            End If

            ' No header row for this order, store and baixa state.
            Return False

        Catch ex As Exception
            ' Any exception is logged and the function falls through to its end, returning the
            ' Boolean default False.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Function


    ''' <summary>
    ''' Reports whether the order in this store has at least one item row that is neither excluded,
    ''' settled (baixa) nor finalized.
    ''' </summary>
    Public Function VendasDeliveryExisteProdutosPendentes(ByVal NumeroPedidoDelivery As String) As Boolean
        Try

            ' A non-numeric order number returns False without querying.
            If IsNumeric(NumeroPedidoDelivery) Then

                Dim tabela As New DataTable

                ' limit 0,1 fetches at most one id, since only the presence of a row matters.
                tabela = RealizaConecaoMysqlDinamicaDataTable("select id from gw_pedidodelivery_local where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & TextoConsultaDelivery(NumeroPedidoDelivery) & "' and finalizado=0 limit 0,1", 1, 30, True)
                If tabela.Rows.Count > 0 Then

                    Return True

                End If

                Return False


            End If


            Return False
        Catch ex As Exception
            ' On an exception the error is logged and the function returns the default False, the
            ' same as "no pending items".
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' Turns any value into text with Convert.ToString and escapes characters such as quotes and
    ''' backslashes with the MySQL client helper, so that each value can be placed between the
    ''' single quotes of the SQL built in this module.
    ''' </summary>
    Private Function TextoConsultaDelivery(ByVal valor As Object) As String
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function


End Module
