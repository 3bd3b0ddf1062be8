' Finalizes a pizza built from one to four flavors and writes it as sale lines in the table of the
' active sales module: gw_balcao_temp for BALCAO, gw_mov_mesas for CARTAO or MESA, and
' gw_pedidodelivery_local for DELIVERY. FinalizaPizza splits the pizza price into per-flavor
' shares and works out an Acrescimo that covers any rounding gap. It then reads the staged flavors
' from gw_pizzatemp and inserts one master line plus one line per remaining slice, all tied
' together by NumeroPizzaTemp. After that it balances the table service charge, inserts any staged
' complements, and, for BALCAO, flags the lines as finalized before calling VoltarTela. EscapaSql
' escapes the product text and codes placed in the SQL strings.
Imports MeltaNo.mdlfuncoesgerais
Partial Public Class frm_pizza
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Control reads the flavor grid and the pizza total label, then the gw_pizzatemp, gw_produto
    ''' and gw_pizza_complemento rows staged for NumeroCaixa, and writes through
    ''' RealizaConecaoMysqlDinamicaDataTable. Any exception goes to GravaErroGeral. When it returns
    ''' early on an error message, lines it has already inserted stay in place and VoltarTela is not
    ''' called.
    ''' </summary>
    Sub FinalizaPizza()

        ' Tempo holds each flavor's fraction as dotted text and is written as qty. sql holds the
        ' flavor count and is written as pizza_pedaco. Time and Acrescimop are scratch text used
        ' to round values through the currency formatters. P, Controle and Situacao are one-shot
        ' flags.
        Dim Tempo, P, Tempo2, sql, Situacao, Controle, ObsSabor, Sabor, valor2, Param, Acrescimop, Valor1, Sabor2, Time, Sabor1, idlojapedido As String
        Dim Quantidadex, Quantidade, Quantidade1, TotalPizza, TotalBordas, TotalAdicionais, Diferenca, Total, unitario, Acrescimo As Double
        Dim valor, ValorServico, ValorPizza As Double
        Dim MaiorValorTotal, ValorDiferenca, TotalBaseServico As Double
        Dim dtpizza1, dtpizza2 As DataTable
        Dim i, k, n, f, e As Integer

        Try

            If grdViewListaVendidos.RowCount = 0 Then
                MsgBox("Nenhum produto lançado!", MsgBoxStyle.Critical, "Cydarel")
                txtcodigo.Select()
                Return
            End If

            Quantidadex = 0.0
            Tempo = ""

            ' The four blocks map the flavor count to a fraction, so 2 flavors give 0.5 and 4 give
            ' 0.25. With 3 flavors, 0.333 is used here, and one slice is raised to 0.334 later so
            ' the shares still add up to the whole pizza.
            If grdViewListaVendidos.RowCount = 1 Then
                Quantidade = 1.0
                f = 1
                Tempo = "1"
                valor = 0
                sql = "1"
            End If
            If grdViewListaVendidos.RowCount = 2 Then
                Quantidade = 0.5
                f = 2
                Tempo = "0.5"
                valor = 0.01
                sql = "2"
            End If
            If grdViewListaVendidos.RowCount = 3 Then
                Quantidade = 0.333
                f = 3
                Tempo = "0.333"
                valor = 0.02
                sql = "3"
            End If
            If grdViewListaVendidos.RowCount = 4 Then
                Quantidade = 0.25
                f = 4
                Tempo = "0.250"
                valor = 0.03
                sql = "4"
            End If

            ' f keeps its default of 0 when none of the blocks above matched, so a grid with more
            ' than four rows fails this check. For counts from 1 to 4, f equals RowCount and the
            ' check passes.
            If grdViewListaVendidos.RowCount <> f Then
                MsgBox("Necessário completar o lançamento!", MsgBoxStyle.Critical, "Cydarel")
                txtcodigo.Text = ""
                txtcodigo.Select()
                Return
            End If

            ObsSabor = ""
            Controle = ""
            valor2 = "0"
            Sabor = ""
            Param = "0"

            Param = "0"

            ' The label is read before the PizzaCobranca "0" branch rewrites it, so TotalPizza
            ' holds the label value as it was when finalizing began.
            TotalPizza = lbltotalpizza.Text

            Total = 0.0

            Acrescimo = 0.0
            Diferenca = 0.0
            Time = ""
            Acrescimo = 0.0
            P = ""

            ' With PizzaCobranca "0", the label is replaced by the highest flavor Valor in the
            ' grid. For flavors priced 25,00 and 35,00 it ends as 35,00. Later steps pick the
            ' master line by matching this label.
            If PizzaCobranca = "0" Then
                lbltotalpizza.Text = "0,00"
                For i = 0 To grdViewListaVendidos.RowCount - 1
                    If CDbl(lbltotalpizza.Text) < CDbl(grdViewListaVendidos.GetRowCellValue(i, "Valor").ToString) Then
                        lbltotalpizza.Text = mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(CStr(grdViewListaVendidos.GetRowCellValue(i, "Valor").ToString))
                    End If
                Next
            End If

            For k = 0 To grdViewListaVendidos.RowCount - 1

                grdViewListaVendidos.GetRow(k)

                ' With three flavors, the first row whose formatted Valor equals the label gets
                ' 0.334 instead of 0.333, and P stops any later row from getting it too. For
                ' flavors of 20, 24 and 30 with label 30, the shares are 10.02, 6.66 and 7.99.
                If P = "" Then
                    If grdViewListaVendidos.RowCount = 3 Then
                        If mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(CStr(grdViewListaVendidos.GetRowCellValue(k, "Valor").ToString)) = lbltotalpizza.Text Then
                            Quantidade = 0.334
                            Quantidade1 = CDbl(CStr(grdViewListaVendidos.GetRowCellValue(k, "Valor").ToString))
                            Time = CStr(Quantidade1 * Quantidade)
                            Time = mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(Time)
                            Quantidade1 = CDbl(Time)
                            Total += Quantidade1
                            Quantidade = 0.333
                            P = "OK"
                        Else
                            'calcula
                            Quantidade1 = CDbl(CStr(grdViewListaVendidos.GetRowCellValue(k, "Valor").ToString))
                            Time = CStr(Quantidade1 * Quantidade)
                            Time = mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(Time)
                            Quantidade1 = CDbl(Time)
                            Total += Quantidade1
                        End If
                    Else
                        'calcula
                        Quantidade1 = CDbl(CStr(grdViewListaVendidos.GetRowCellValue(k, "Valor").ToString))
                        Time = CStr(Quantidade1 * Quantidade)
                        Time = mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(Time)
                        Quantidade1 = CDbl(Time)
                        Total += Quantidade1
                    End If
                Else
                    'calcula
                    Quantidade1 = CDbl(CStr(grdViewListaVendidos.GetRowCellValue(k, "Valor").ToString))
                    Time = CStr(Quantidade1 * Quantidade)
                    Time = mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(Time)
                    Quantidade1 = CDbl(Time)
                    Total += Quantidade1
                End If

            Next

            ' Each share was already rounded to two decimals, and rounding the sum again clears
            ' floating-point residue before the subtraction. Continuing the example above, Total
            ' is 24.67.
            Time = CStr(Total)
            Time = mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(Time)
            Total = CDbl(Time)

            ' Acrescimo is the part of the pizza price not covered by the flavor shares. With
            ' TotalPizza 30 and Total 24.67 it is 5.33. With two flavors of 25 and 35 and
            ' TotalPizza 35, the shares are 12.50 and 17.50, so it is 5.00.
            Acrescimo = TotalPizza - Total

            Time = CStr(Acrescimo)
            Time = mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(Time)
            Acrescimo = CDbl(Time)

            Acrescimop = CStr(Acrescimo)
            Acrescimop = mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(Acrescimop)
            Acrescimo = CDbl(Acrescimop)

            ' Raises Acrescimo one cent at a time until Acrescimo plus Total, after rounding, is
            ' no less than TotalPizza. This keeps the written lines from adding up to less than
            ' the pizza price when double arithmetic lands just below it.
            Do

                ValorDiferenca = Acrescimo + Total
                ValorDiferenca -= TotalPizza

                Time = CStr(ValorDiferenca)
                Time = mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(Time)
                ValorDiferenca = CDbl(Time)

                If ValorDiferenca < 0 Then
                    Acrescimo = Acrescimo + 0.01
                Else
                    Exit Do
                End If

            Loop

            ' Acrescimop is the value written to the acrescimo column. With PizzaCobranca "0" it
            ' is forced to zero, because in that mode the label was reset to the dearest flavor
            ' and no surcharge is charged.
            Acrescimop = CStr(Acrescimo)
            Acrescimop = mdlfuncoesgerais.FormataMoedaMysql(Acrescimop)
            Sabor1 = ""
            If PizzaCobranca = "0" Then
                Acrescimop = "0"
                Acrescimo = 0.0
                Acrescimop = mdlfuncoesgerais.FormataMoedaMysql(Acrescimop)
            Else
                Sabor1 = lbltotalpizza.Text
            End If

            TotalBordas = 0.0
            TotalAdicionais = 0.0

            dtpizza1 = New DataTable
            dtpizza2 = New DataTable

            ValorPizza = 0.0#

            ' The staged flavors come most expensive first. When the label equals the highest
            ' price, the master line found below is the first staged row with that total.
            dtpizza1 = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pizzatemp where numero_caixa='" & NumeroCaixa & "' order by total desc", 1, 30, True)

            If dtpizza1.Rows.Count > 0 Then 'PIZZA TEMP

                ' Each staged flavor needs its product row, which supplies group, subgroup, print
                ' location, unit and the cobrar_servico flag. If the product is missing, the whole
                ' finalization stops.
                For n = 0 To dtpizza1.Rows.Count - 1

                    dtpizza2 = Nothing
                    dtpizza2 = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where codigo='" & EscapaSql(dtpizza1.Rows(n).Item("Codigo")) & "' and excluido=0 and idloja='" & Idloja & "'", 1, 30, True)

                    If dtpizza2.Rows.Count > 0 Then 'BUSCOU PREÇO PRODUTO

                        ' Only one row becomes the master line. It must be the first row whose
                        ' formatted total equals the label; every other row takes the soma path.
                        If FormataMoedaBrasil2CasasDecimais(dtpizza1.Rows(n).Item("total")) <> lbltotalpizza.Text Then
                            GoTo soma
                        End If

                        If Controle <> "" Then
                            GoTo soma
                        End If

                        ' Situacao starts as Nothing, which VB string comparison treats as equal
                        ' to "". So with three flavors the master line is written with qty 0.334,
                        ' and Tempo is set back to 0.333 after the insert.
                        If grdViewListaVendidos.RowCount = 3 Then
                            If Situacao = "" Then
                                Tempo = "0.334"
                            End If
                            Situacao = "OK"
                        End If

                        ' The label value is used as the master's base, which is valid because
                        ' this row's formatted total matched the label. With label 30 and 0.334,
                        ' ValorPizza is 10.02, and MaiorValorTotal is 10.02 + 5.33 = 15.35.
                        Quantidade1 = CDbl(lbltotalpizza.Text)
                        MaiorValorTotal = CDbl(Replace(Tempo, ".", ","))
                        ' ValorPizza is the master's share without the Acrescimo and goes to
                        ' subtotal. MaiorValorTotal includes the Acrescimo and goes to total.
                        ' TotalBordas accumulates the totals, so it matches the amount charged for
                        ' the pizza.
                        ValorPizza = CDbl(FormataMoedaBrasil2CasasDecimais(Quantidade1 * MaiorValorTotal))
                        MaiorValorTotal = CDbl(FormataMoedaBrasil2CasasDecimais(Quantidade1 * MaiorValorTotal + Acrescimo))

                        TotalBordas += MaiorValorTotal

                        Sabor2 = CStr(MaiorValorTotal)
                        Sabor2 = FormataMoedaBrasil2CasasDecimais(Sabor2)

                        ' The per-line extra depends on the module. DELIVERY takes a percentage of
                        ' the line total when TipoCobrancaDelivery is "Porcentagem". CARTAO or
                        ' MESA take a service share only when both StrCobrarServico and the
                        ' product's cobrar_servico are "1". BALCAO takes nothing, and a
                        ' non-numeric delivery result becomes 0.
                        If ModuloVendaGeral = "DELIVERY" Then
                            If TipoCobrancaDelivery = "Porcentagem" Then
                                valor2 = CalculaPorcentagemValorReal(CStr(MaiorValorTotal), ValorTaxaCobranca, True)
                                If Not IsNumeric(valor2) Then
                                    valor2 = "0"
                                End If
                            Else
                                valor2 = "0"
                            End If
                        Else
                            If ModuloVendaGeral = "BALCAO" Then
                                valor2 = "0"
                            Else
                                If ModuloVendaGeral = "CARTAO" Or ModuloVendaGeral = "MESA" Then
                                    If StrCobrarServico = "1" Then
                                        If dtpizza2.Rows(0)("cobrar_servico") = "1" Then
                                            ' The master's service base includes the Acrescimo.
                                            ' Both the service amount and the base accumulate, so
                                            ' the charge can be reconciled against the whole base
                                            ' after the loop.
                                            valor2 = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(ValorServicoCobrar, CStr(Quantidade1 * CDbl(Replace(Tempo, ".", ",")) + Acrescimo), True))
                                            TotalAdicionais += CDbl(valor2)
                                            TotalBaseServico += MaiorValorTotal
                                        Else
                                            valor2 = "0"
                                        End If
                                    Else
                                        valor2 = "0"
                                    End If
                                End If
                            End If
                        End If

                        Valor1 = CStr(valor)

                        If ModuloVendaGeral = "BALCAO" Then
                            ' The master line is flagged pizza=1 and links to the pizza through
                            ' id_pizza_master=NumeroPizzaTemp. unitario is the flavor's full
                            ' price, qty is the fraction, total is the share plus Acrescimo, and
                            ' subtotal is the share without it.
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_balcao_temp (idloja,numero_caixa,codigo_produto,descricao_produto,obs,grupo,subgrupo,local_impressao,unitario,qtd,total,numero_pedido,cooecf,status_ecf,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,senha,unidade,modulo,datavenda,id_master,pizza,pizza_master,desconto,borda,pizza_pedaco,acrescimo,id_pizza_master,subtotal) values ('" & Idloja & "','" & NumeroCaixa & "','" & EscapaSql(dtpizza1.Rows(n).Item("Codigo")) & "','" & EscapaSql(dtpizza1.Rows(n).Item("Descricao")) & "','" & EscapaSql(dtpizza1.Rows(n).Item("obs") & " " & ObsSabor) & "','" & EscapaSql(dtpizza2.Rows(0).Item("Grupo")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("SubGrupo")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("impressao")) & "','" & mdlfuncoesgerais.FormataMoedaMysql(dtpizza1.Rows(n).Item("total")) & "','" & Tempo & "','" & FormataMoedaMysql(Sabor2) & "','" & NumeroCupomVendaBalcao & "','" & 0 & "','" & "" & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & PeriodoCaixa & "','" & 0 & "','" & EscapaSql(dtpizza2.Rows(0).Item("und_venda")) & "','" & "BALCAO" & "','" & ObterDataAtualPadraoMysql() & "','" & 0 & "','" & 1 & "','" & 0 & "','" & 0 & "','" & 0 & "','" & sql & "','" & Acrescimop & "','" & NumeroPizzaTemp & "','" & FormataMoedaMysql(ValorPizza) & "')", 1, 30, True)
                        ElseIf ModuloVendaGeral = "CARTAO" Or ModuloVendaGeral = "MESA" Then
                            ' Same master line for table or card sales. The service share goes in
                            ' servico, the mesa column comes from MesaCartaoInformadoTeclado, and
                            ' sequencia is 0.
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_mov_mesas (idloja,numero_caixa,codigo_produto,descricao_produto,obs,grupo,subgrupo,local_impressao,unitario,qtd,total,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,unidade,modulo,datavenda,codigo_atendente,nome_atendente,mesa,servico,sequencia,pizza,pizza_master,desconto,pizza_pedaco,acrescimo,id_pizza_master,subtotal) values ('" & Idloja & "','" & NumeroCaixa & "','" & EscapaSql(dtpizza1.Rows(n).Item("Codigo")) & "','" & EscapaSql(dtpizza1.Rows(n).Item("Descricao")) & "','" & EscapaSql(dtpizza1.Rows(n).Item("obs") & " " & ObsSabor) & "','" & EscapaSql(dtpizza2.Rows(0).Item("Grupo")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("SubGrupo")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("impressao")) & "','" & mdlfuncoesgerais.FormataMoedaMysql(dtpizza1.Rows(n).Item("total")) & "','" & Tempo & "','" & FormataMoedaMysql(Sabor2) & "','" & NumeroCupomVendaBalcao & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & PeriodoCaixa & "','" & EscapaSql(dtpizza2.Rows(0).Item("und_venda")) & "','" & ModuloVendaGeral & "','" & ObterDataAtualPadraoMysql() & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & MesaCartaoInformadoTeclado & "','" & FormataMoedaMysql(valor2) & "','" & "0" & "','" & 1 & "','" & 0 & "','" & 0 & "','" & sql & "','" & Acrescimop & "','" & NumeroPizzaTemp & "','" & FormataMoedaMysql(ValorPizza) & "')", 1, 30, True)
                        ElseIf ModuloVendaGeral = "DELIVERY" Then
                            ' Delivery master line, keyed to the order and control numbers shown
                            ' on frm_vendas_delivery. The delivery percentage is stored in
                            ' taxa_entrega.
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_pedidodelivery_local (idloja,idlojapedido,numero_pedido,numero_pedido_temp,codigo_cliente,codigo_produto,descricao,qtd,total_produto,obs_produto,datahora_pedido,data_pedido,codigo_operador,nome_operador,numero_caixa,datahora_recepcao,operador_recepcao,datahora_operacao,ddd,telefone,unitario,und_venda,data_base,local_impressao,grupo,subgrupo,modulo,periodo,numero_abertura,complemento,pizza,pizza_pedaco,acrescimo,id_pizza_master,subtotal,numero_controle,taxa_entrega) values ('" & Idloja & "','" & Idloja & "','" & frm_vendas_delivery.lblnumeropedido.Caption & "','" & frm_vendas_delivery.lblnumeropedido.Caption & "','" & StrCodigoClienteDelivery & "','" & EscapaSql(dtpizza1.Rows(n).Item("Codigo")) & "','" & EscapaSql(dtpizza1.Rows(n).Item("Descricao")) & "','" & Tempo & "','" & FormataMoedaMysql(Sabor2) & "','" & EscapaSql(dtpizza1.Rows(n).Item("obs")) & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataAtualPadraoMysql() & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & NumeroCaixa & "','" & ObterDataHoraPadraoMysql() & "','" & "" & "','" & ObterDataAtualPadraoMysql() & "','" & "11" & "','" & EscapaSql(frm_vendas_delivery.txttelefone.Text) & "','" & mdlfuncoesgerais.FormataMoedaMysql(dtpizza1.Rows(n).Item("total")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("und_venda")) & "','" & DataBaseMovimentoCaixa & "','" & EscapaSql(dtpizza2.Rows(0).Item("impressao")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("grupo")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("subgrupo")) & "','" & "DELIVERY" & "','" & PeriodoCaixa & "','" & NumeroFechamentoCaixa & "','" & 0 & "','" & 1 & "','" & sql & "','" & Acrescimop & "','" & NumeroPizzaTemp & "','" & mdlfuncoesgerais.FormataMoedaMysql(ValorPizza) & "','" & frm_vendas_delivery.lblnumerocontrole.Caption & "','" & FormataMoedaMysql(valor2) & "')", 1, 30, True)
                        End If

                        ' Controle closes the master slot, so any later row with the same total is
                        ' written as an ordinary slice.
                        Controle = "OK"
                        If grdViewListaVendidos.RowCount = 3 Then
                            Tempo = "0.333"
                        End If

                        GoTo proximo

soma:
                        Quantidade1 = CDbl(dtpizza1.Rows(n).Item("total"))
                        MaiorValorTotal = CDbl(Replace(Tempo, ".", ","))
                        unitario = CDbl(FormataMoedaBrasil2CasasDecimais(Quantidade1 * MaiorValorTotal))
                        ValorPizza = CDbl(FormataMoedaBrasil2CasasDecimais((Quantidade1 * MaiorValorTotal)))

                        TotalBordas += ValorPizza

                        MaiorValorTotal = valor
                        Sabor2 = CStr(valor)

                        ' Unlike the master path, the fee base here is the unrounded total times
                        ' the fraction, and for table service the accumulated base is the rounded
                        ' ValorPizza.
                        If ModuloVendaGeral = "DELIVERY" Then
                            If TipoCobrancaDelivery = "Porcentagem" Then
                                valor2 = CalculaPorcentagemValorReal(CStr(Quantidade1 * CDbl(Replace(Tempo, ".", ","))), ValorTaxaCobranca, True)
                                If Not IsNumeric(valor2) Then
                                    valor2 = "0"
                                End If
                            Else
                                valor2 = "0"
                            End If
                        Else
                            If ModuloVendaGeral = "BALCAO" Then
                                valor2 = "0"
                            Else
                                If ModuloVendaGeral = "CARTAO" Or ModuloVendaGeral = "MESA" Then
                                    If StrCobrarServico = "1" Then
                                        If dtpizza2.Rows(0)("cobrar_servico") = "1" Then
                                            valor2 = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(ValorServicoCobrar, CStr(Quantidade1 * CDbl(Replace(Tempo, ".", ","))), True))
                                            TotalAdicionais += CDbl(valor2)
                                            TotalBaseServico += ValorPizza
                                        Else
                                            valor2 = "0"
                                        End If
                                    Else
                                        valor2 = "0"
                                    End If
                                End If
                            End If
                        End If

                        ' Valor1 becomes the rounded slice share that is written to the total
                        ' column.
                        Valor1 = CStr(unitario)

                        Valor1 = FormataMoedaBrasil2CasasDecimais(Valor1)

                        If ModuloVendaGeral = "BALCAO" Then
                            ' Slice lines are written with pizza=0 and
                            ' pizza_master=NumeroPizzaTemp, which ties them to the master through
                            ' the same number. They carry no acrescimo column.
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_balcao_temp (idloja,numero_caixa,codigo_produto,descricao_produto,obs,grupo,subgrupo,local_impressao,unitario,qtd,total,numero_pedido,cooecf,status_ecf,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,senha,unidade,modulo,datavenda,id_master,pizza,pizza_master,desconto,borda,pizza_pedaco,subtotal) values ('" & Idloja & "','" & NumeroCaixa & "','" & EscapaSql(dtpizza1.Rows(n).Item("Codigo")) & "','" & EscapaSql(dtpizza1.Rows(n).Item("Descricao")) & "','" & EscapaSql(dtpizza1.Rows(n).Item("obs")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("Grupo")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("SubGrupo")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("impressao")) & "','" & mdlfuncoesgerais.FormataMoedaMysql(dtpizza1.Rows(n).Item("total")) & "','" & Tempo & "','" & FormataMoedaMysql(Valor1) & "','" & NumeroCupomVendaBalcao & "','" & 0 & "','" & "" & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & PeriodoCaixa & "','" & 0 & "','" & EscapaSql(dtpizza2.Rows(0).Item("und_venda")) & "','" & "BALCAO" & "','" & ObterDataAtualPadraoMysql() & "','" & 0 & "','" & 0 & "','" & NumeroPizzaTemp & "','" & 0 & "','" & 0 & "','" & sql & "','" & FormataMoedaMysql(ValorPizza) & "')", 1, 30, True)
                        ElseIf ModuloVendaGeral = "CARTAO" Or ModuloVendaGeral = "MESA" Then
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_mov_mesas (idloja,numero_caixa,codigo_produto,descricao_produto,obs,grupo,subgrupo,local_impressao,unitario,qtd,total,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,unidade,modulo,datavenda,codigo_atendente,nome_atendente,mesa,servico,sequencia,pizza,pizza_master,desconto,pizza_pedaco,subtotal) values ('" & Idloja & "','" & NumeroCaixa & "','" & EscapaSql(dtpizza1.Rows(n).Item("Codigo")) & "','" & EscapaSql(dtpizza1.Rows(n).Item("descricao")) & "','" & EscapaSql(dtpizza1.Rows(n).Item("obs")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("Grupo")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("SubGrupo")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("impressao")) & "','" & mdlfuncoesgerais.FormataMoedaMysql(dtpizza1.Rows(n).Item("total")) & "','" & Tempo & "','" & FormataMoedaMysql(Valor1) & "','" & NumeroCupomVendaBalcao & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & PeriodoCaixa & "','" & EscapaSql(dtpizza2.Rows(0).Item("und_venda")) & "','" & ModuloVendaGeral & "','" & ObterDataAtualPadraoMysql() & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & MesaCartaoInformadoTeclado & "','" & FormataMoedaMysql(valor2) & "','" & "0" & "','" & 0 & "','" & NumeroPizzaTemp & "','" & 0 & "','" & sql & "','" & FormataMoedaMysql(ValorPizza) & "')", 1, 30, True)
                        ElseIf ModuloVendaGeral = "DELIVERY" Then
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_pedidodelivery_local (idloja,idlojapedido,numero_pedido,numero_pedido_temp,codigo_cliente,codigo_produto,descricao,qtd,total_produto,obs_produto,datahora_pedido,data_pedido,codigo_operador,nome_operador,numero_caixa,datahora_recepcao,operador_recepcao,datahora_operacao,ddd,telefone,unitario,und_venda,data_base,local_impressao,grupo,subgrupo,modulo,periodo,numero_abertura,complemento,pizza_master,pizza_pedaco,subtotal,numero_controle,taxa_entrega) values ('" & Idloja & "','" & Idloja & "','" & frm_vendas_delivery.lblnumeropedido.Caption & "','" & frm_vendas_delivery.lblnumeropedido.Caption & "','" & StrCodigoClienteDelivery & "','" & EscapaSql(dtpizza1.Rows(n).Item("Codigo")) & "','" & EscapaSql(dtpizza1.Rows(n).Item("Descricao")) & "','" & Tempo & "','" & FormataMoedaMysql(Valor1) & "','" & EscapaSql(dtpizza1.Rows(n).Item("obs")) & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataAtualPadraoMysql() & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & NumeroCaixa & "','" & ObterDataHoraPadraoMysql() & "','" & "" & "','" & ObterDataAtualPadraoMysql() & "','" & "11" & "','" & EscapaSql(frm_vendas_delivery.txttelefone.Text) & "','" & mdlfuncoesgerais.FormataMoedaMysql(dtpizza1.Rows(n).Item("total")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("und_venda")) & "','" & DataBaseMovimentoCaixa & "','" & EscapaSql(dtpizza2.Rows(0).Item("impressao")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("grupo")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("subgrupo")) & "','" & "DELIVERY" & "','" & PeriodoCaixa & "','" & NumeroFechamentoCaixa & "','" & 0 & "','" & NumeroPizzaTemp & "','" & sql & "','" & mdlfuncoesgerais.FormataMoedaMysql(ValorPizza) & "','" & frm_vendas_delivery.lblnumerocontrole.Caption & "','" & FormataMoedaMysql(valor2) & "')", 1, 30, True)
                        End If

                    Else
                        ' Returning here leaves the lines already inserted for earlier flavors in
                        ' place, and skips complements, finalization and VoltarTela.
                        MsgBox("Não foi possível selecionar o produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If

proximo:
                Next

            Else
                MsgBox("Não foi possível selecionar os dados da pizza,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            ' Service is charged per line on rounded amounts, so the sum of line charges can fall
            ' short of the charge on the whole base. For example, line charges of 1.00 and 1.00
            ' against a whole-base charge of 2.01 leave 0.01 to add. Only a shortfall is
            ' corrected, and only when PizzaCobranca is "1".
            If PizzaCobranca = "1" And (ModuloVendaGeral = "CARTAO" Or ModuloVendaGeral = "MESA") Then
                If StrCobrarServico = "1" Then
                    ValorServico = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(FormataMoedaBrasil2CasasDecimais(TotalBaseServico), ValorServicoCobrar, True))
                    If FormataMoedaBrasil2CasasDecimais(ValorServico) <> FormataMoedaBrasil2CasasDecimais(TotalAdicionais) Then
                        If ValorServico > TotalAdicionais Then
                            ValorServico = FormataMoedaBrasil2CasasDecimais(ValorServico - TotalAdicionais)
                            dtpizza1 = Nothing
                            ' The gap is added to the servico value of the first pizza=1 line
                            ' returned for this NumeroPizzaTemp, which is the master line inserted
                            ' above.
                            dtpizza1 = RealizaConecaoMysqlDinamicaDataTable("select id,servico from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and pizza=1 and id_pizza_master='" & NumeroPizzaTemp & "'", 1, 30, True)
                            If dtpizza1.Rows.Count > 0 Then
                                ValorServico += CDbl(dtpizza1.Rows(0).Item("servico"))
                                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set servico='" & mdlfuncoesgerais.FormataMoedaMysql(ValorServico) & "' where id='" & dtpizza1.Rows(0).Item("id") & "'", 1, 30, True)
                            Else
                                MsgBox("Não foi possível editar a diferença do serviço!", MsgBoxStyle.Critical, "Cydarel")
                            End If
                        End If
                    End If
                End If
            End If

            ' Complements are staged separately per NumeroCaixa and store, and are added only when
            ' the complement grid has rows. Each is written as its own line with qty 1, borda=1
            ' and pizza_master=NumeroPizzaTemp.
            If grdViewComplemento.RowCount > 0 Then

                Dim dtComplemento As New DataTable

                dtComplemento = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pizza_complemento where numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                If dtComplemento.Rows.Count > 0 Then

                    For e = 0 To dtComplemento.Rows.Count - 1

                        dtpizza2 = Nothing
                        dtpizza2 = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where codigo='" & EscapaSql(dtComplemento.Rows(e).Item("codigo")) & "' and excluido=0 and idloja='" & Idloja & "'", 1, 30, True)

                        ' A complement whose product is missing only shows a message, and the loop
                        ' moves on to the next complement rather than aborting.
                        If dtpizza2.Rows.Count > 0 Then

                            Select Case ModuloVendaGeral

                                Case "BALCAO"

                                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_balcao_temp (idloja,numero_caixa,codigo_produto,descricao_produto,obs,grupo,subgrupo,local_impressao,unitario,qtd,total,numero_pedido,cooecf,status_ecf,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,senha,unidade,modulo,datavenda,id_master,pizza,pizza_master,desconto,borda,pizza_pedaco,subtotal) values ('" & Idloja & "','" & NumeroCaixa & "','" & EscapaSql(dtComplemento.Rows(e).Item("codigo")) & "','" & EscapaSql(dtComplemento.Rows(e).Item("descricao")) & "','" & EscapaSql(dtComplemento.Rows(e).Item("obs")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("Grupo")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("SubGrupo")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("impressao")) & "','" & mdlfuncoesgerais.FormataMoedaMysql(dtComplemento.Rows(e).Item("total")) & "','" & "1" & "','" & mdlfuncoesgerais.FormataMoedaMysql(dtComplemento.Rows(e).Item("total")) & "','" & NumeroCupomVendaBalcao & "','" & 0 & "','" & "" & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & PeriodoCaixa & "','" & 0 & "','" & EscapaSql(dtpizza2.Rows(0).Item("und_venda")) & "','" & ModuloVendaGeral & "','" & ObterDataAtualPadraoMysql() & "','" & 0 & "','" & 0 & "','" & NumeroPizzaTemp & "','" & 0 & "','" & 1 & "','" & sql & "','" & mdlfuncoesgerais.FormataMoedaMysql(dtComplemento.Rows(e).Item("total")) & "')", 1, 30, True)

                                Case "CARTAO", "MESA"

                                    If StrCobrarServico = "1" Then
                                        If dtpizza2.Rows(0)("cobrar_servico") = "1" Then
                                            ' The complement's service share is passed the raw
                                            ' total with False as the last argument, and is
                                            ' written with the four-decimal formatter instead of
                                            ' the two-decimal one used for flavor lines.
                                            valor2 = CalculaPorcentagemValorReal(ValorServicoCobrar, dtComplemento.Rows(e).Item("total"), False)
                                        Else
                                            valor2 = "0"
                                        End If
                                    Else
                                        valor2 = "0"
                                    End If

                                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_mov_mesas (idloja,numero_caixa,codigo_produto,descricao_produto,obs,grupo,subgrupo,local_impressao,unitario,qtd,total,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,unidade,modulo,datavenda,codigo_atendente,nome_atendente,mesa,servico,sequencia,pizza,pizza_master,desconto,pizza_pedaco,borda,subtotal) values ('" & Idloja & "','" & NumeroCaixa & "','" & EscapaSql(dtComplemento.Rows(e).Item("Codigo")) & "','" & EscapaSql(dtComplemento.Rows(e).Item("descricao")) & "','" & EscapaSql(dtComplemento.Rows(e).Item("obs")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("Grupo")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("SubGrupo")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("impressao")) & "','" & mdlfuncoesgerais.FormataMoedaMysql(dtComplemento.Rows(e).Item("total")) & "','" & "1" & "','" & mdlfuncoesgerais.FormataMoedaMysql(dtComplemento.Rows(e).Item("total")) & "','" & NumeroCupomVendaBalcao & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & PeriodoCaixa & "','" & EscapaSql(dtpizza2.Rows(0).Item("und_venda")) & "','" & ModuloVendaGeral & "','" & ObterDataAtualPadraoMysql() & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & MesaCartaoInformadoTeclado & "','" & FormataMoedaMysql4Casas(valor2) & "','" & 0 & "','" & 0 & "','" & NumeroPizzaTemp & "','" & 0 & "','" & sql & "','" & 1 & "','" & FormataMoedaMysql(dtComplemento.Rows(e).Item("total")) & "')", 1, 30, True)

                                Case "DELIVERY"

                                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_pedidodelivery_local (idloja,idlojapedido,numero_pedido,numero_pedido_temp,codigo_cliente,codigo_produto,descricao,qtd,total_produto,obs_produto,datahora_pedido,data_pedido,codigo_operador,nome_operador,numero_caixa,datahora_recepcao,operador_recepcao,datahora_operacao,ddd,telefone,unitario,und_venda,data_base,local_impressao,grupo,subgrupo,modulo,periodo,numero_abertura,subtotal,numero_controle,pizza_master,pizza_pedaco,borda) values ('" & Idloja & "','" & Idloja & "','" & frm_vendas_delivery.lblnumeropedido.Caption & "','" & frm_vendas_delivery.lblnumeropedido.Caption & "','" & StrCodigoClienteDelivery & "','" & EscapaSql(dtComplemento.Rows(e).Item("Codigo")) & "','" & EscapaSql(dtComplemento.Rows(e).Item("Descricao")) & "','" & "1" & "','" & mdlfuncoesgerais.FormataMoedaMysql(dtComplemento.Rows(e).Item("total")) & "','" & EscapaSql(dtComplemento.Rows(e).Item("obs")) & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataAtualPadraoMysql() & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & NumeroCaixa & "','" & ObterDataHoraPadraoMysql() & "','" & "" & "','" & ObterDataAtualPadraoMysql() & "','" & "11" & "','" & EscapaSql(frm_vendas_delivery.txttelefone.Text) & "','" & mdlfuncoesgerais.FormataMoedaMysql(dtComplemento.Rows(e).Item("total")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("und_venda")) & "','" & DataBaseMovimentoCaixa & "','" & EscapaSql(dtpizza2.Rows(0).Item("impressao")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("grupo")) & "','" & EscapaSql(dtpizza2.Rows(0).Item("subgrupo")) & "','" & "DELIVERY" & "','" & PeriodoCaixa & "','" & NumeroFechamentoCaixa & "','" & mdlfuncoesgerais.FormataMoedaMysql(dtComplemento.Rows(e).Item("total")) & "','" & frm_vendas_delivery.lblnumerocontrole.Caption & "','" & NumeroPizzaTemp & "','" & sql & "','" & "1" & "')", 1, 30, True)

                            End Select

                        Else
                            MsgBox("Não foi possível selecionar o produto" & vbNewLine & dtComplemento.Rows(e).Item("descricao"), MsgBoxStyle.Critical, "Cydarel")
                        End If
                    Next
                Else
                    MsgBox("Não foi possível selecionar os complementos!", MsgBoxStyle.Critical, "Cydarel")
                End If

            End If

            ' Only BALCAO lines are flagged here. The first update closes every open master line
            ' of the current order, and the second closes the slices and complements of this
            ' pizza.
            Select Case ModuloVendaGeral

                Case "BALCAO"

                    RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set pizza_finalizado=1 where pizza_finalizado=0 and numero_caixa='" & NumeroCaixa & "' and excluido=0 and numero_pedido='" & NumeroCupomVendaBalcao & "' and pizza=1", 1, 30, True)

                    RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set pizza_finalizado=1 where pizza_finalizado=0 and numero_caixa='" & NumeroCaixa & "' and excluido=0 and numero_pedido='" & NumeroCupomVendaBalcao & "' and pizza_master='" & NumeroPizzaTemp & "'", 1, 30, True)

            End Select

            ' Resetting AuteracaoCombo and calling VoltarTela happen only after every insert
            ' succeeded. Early returns and exceptions skip them.
            AuteracaoCombo = False
            VoltarTela()

            Exit Sub


        Catch ex As Exception
            ' Exceptions are passed to GravaErroGeral with the legacy Err number and description
            ' and the exception object, and the routine then ends without returning to the
            ' previous screen.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Accepts any field value, converts it to text with Convert.ToString (so DBNull gives an empty
    ''' string instead of throwing), and escapes it with MySqlHelper.EscapeString before it is
    ''' placed inside quotes in the SQL text.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As Object) As String
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

End Class
