' Fills a per-register cash summary grid from MySQL. CriaColunaResumo defines the grid columns.
' CarregaResumo builds a DataTable whose column names and order repeat those definitions, then
' binds it to grdControlResumo. For each grouped row of gw_recebimento_caixa, CarregaResumo runs
' further queries for losses, repique, payments and withdrawals, and the opening troco. It derives
' the Faturamento and Gaveta figures from them and appends one summary row. The event handlers
' pass clicks and selection changes on to CarregaDadosGeral or SelecaoCupons, and TextoSqlSeguro
' escapes each value concatenated into SQL text here.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports MySql.Data.MySqlClient

Partial Public Class frm_visualizar_cupom
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Defines the seventeen summary columns in display order. Their captions repeat, character for
    ''' character, the DataTable columns created in CarregaResumo, so a rename or reorder must be
    ''' made in both places to keep the two lists in step.
    ''' </summary>
    Private Sub CriaColunaResumo()
        Try
            ' The first call is the only one passing True as the third argument. The two label
            ' columns use no display format, while every monetary column below uses "{0:c2}",
            ' currency with two decimals. Each call passes SummaryItemType.Sum.
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, True, "Nº Cx", FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Dinheiro(+)", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Cheque(+)", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Cartão(+)", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Ticket(+)", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Repique Manual(+)", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Faturamento(=)", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Pagamentos(-)", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Retiradas(-)", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Gaveta(=)", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Cortesia(*)", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Penduras(*)", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Taxa/Serviço(*)", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Desconto(*)", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Perdas(*)", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Troco(*)", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            ' One 10-point font in the current row font's family is shared by header, rows and
            ' footer, so the footer sums line up visually with the data.
            Dim fonttesulto As New Font(grdViewResumo.Appearance.Row.Font.Name, 10)
            grdViewResumo.Appearance.HeaderPanel.Font = fonttesulto
            grdViewResumo.Appearance.Row.Font = fonttesulto
            grdViewResumo.Appearance.FooterPanel.Font = fonttesulto

        Catch ex As Exception
            ' Failures while building columns are only recorded through GravaErroGeral; the method
            ' does not rethrow.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the summary from scratch on every call: it clears the binding, queries per register
    ''' opening, and binds a fresh DataTable.
    ''' </summary>
    Private Sub CarregaResumo()
        Try
            ' Disabling the form and pumping messages lets the disabled state repaint before the
            ' synchronous queries block the UI thread.
            Me.Enabled = False
            My.Application.DoEvents()

            ' Unbinding first means that when the main query returns no rows, the grid stays empty
            ' instead of showing the previous result.
            grdControlResumo.DataSource = Nothing
            Dim dtresumo As New DataTable
            ' Values passed to Rows.Add below are matched to these columns by position, so this
            ' order must match the argument order there.
            dtresumo.Columns.Add("Nº Cx", GetType(Double))
            dtresumo.Columns.Add("Operador", GetType(String))
            dtresumo.Columns.Add("Dinheiro(+)", GetType(Double))
            dtresumo.Columns.Add("Cheque(+)", GetType(Double))
            dtresumo.Columns.Add("Cartão(+)", GetType(Double))
            dtresumo.Columns.Add("Ticket(+)", GetType(Double))
            dtresumo.Columns.Add("Repique Manual(+)", GetType(Double))
            dtresumo.Columns.Add("Faturamento(=)", GetType(Double))

            dtresumo.Columns.Add("Pagamentos(-)", GetType(Double))
            dtresumo.Columns.Add("Retiradas(-)", GetType(Double))
            dtresumo.Columns.Add("Gaveta(=)", GetType(Double))

            dtresumo.Columns.Add("Cortesia(*)", GetType(Double))
            dtresumo.Columns.Add("Penduras(*)", GetType(Double))
            dtresumo.Columns.Add("Taxa/Serviço(*)", GetType(Double))
            dtresumo.Columns.Add("Desconto(*)", GetType(Double))
            dtresumo.Columns.Add("Perdas(*)", GetType(Double))
            dtresumo.Columns.Add("Troco(*)", GetType(Double))

            Dim totalperdas As Double = 0
            Dim dtb As New DataTable
            Dim dtperdas As New DataTable
            Dim dttotais As New DataTable
            Dim totaldinheiro As Double = 0
            Dim totalcheque As Double = 0
            Dim totalcartao As Double = 0
            Dim totalrepique As Double = 0
            Dim totalperdasgeral As Double = 0
            Dim totalvendas As Double = 0
            Dim totalticket As Double = 0
            Dim totalcortesia As Double = 0
            Dim totaldesconto As Double = 0
            Dim Totalservico As Double = 0
            Dim totalservicosalao As Double = 0
            Dim totalretirada As Double = 0
            Dim totalpagamento As Double = 0
            Dim repique As Double = 0
            Dim pagtos As Double = 0
            Dim retirada As Double = 0
            Dim gaveta As Double = 0
            Dim servico As String
            Dim servicovalor As String
            Dim Totalgeral As Double = 0
            Dim troco As Double = 0
            Dim servicodados As String
            Dim TotalGeralbd As Double = 0
            ' Returns one row per register number and opening number, with money sums for the
            ' store. modulo and nome_operador are not in the GROUP BY, so MySQL gives one value
            ' per group for them.
            dttotais = RealizaConecaoMysqlDinamicaDataTable("select numero_caixa,nome_operador,sum(dinheiro)as dinheiro,sum(cheque)as cheque,sum(cartao)as cartao,sum(ticket)as ticket,sum(cortesia)as cortesia,sum(pendura) as pendura,sum(servico) as servico," &
                                                            "sum(desconto) as desconto,modulo,numero_abertura from gw_recebimento_caixa where excluido=0 and idloja='" & TextoSqlSeguro(Idloja) & "' group by numero_caixa,numero_abertura order by numero_caixa asc", 1, 30, True)


            If dttotais.Rows.Count > 0 Then
                ' Only the first row's dinheiro sum is checked for DBNull. If it is null, no rows
                ' are added, but the empty table is still bound below.
                If Not IsDBNull(dttotais.Rows(0).Item("dinheiro")) Then
                    For i As Integer = 0 To dttotais.Rows.Count - 1

                        ' totalperdas holds the losses of the current opening only. It is reset
                        ' per row and is the value written to the Perdas column, while
                        ' totalperdasgeral carries the running total.
                        totalperdas = 0
                        dtperdas = Nothing
                        ' Losses are grouped per product for this opening number, limited to the
                        ' CAIXA sector. Each total is quantity times sale price, e.g. 3 × 4.50 =
                        ' 13.50.
                        dtperdas = RealizaConecaoMysqlDinamicaDataTable("select descricao,sum(qtdinformada_fator_venda) as qtd,preco_venda,sum(qtdinformada_fator_venda * preco_venda) as total from gw_estoque_perdas where numero_operacao='" & TextoSqlSeguro(dttotais.Rows(i).Item("numero_abertura")) & "' and setor_operacao='" & "CAIXA" & "' and idloja='" & TextoSqlSeguro(Idloja) & "' group by codigo_produto", 1, 30, True)
                        If dtperdas.Rows.Count > 0 Then
                            For p As Integer = 0 To dtperdas.Rows.Count - 1
                                If Not IsDBNull(dtperdas.Rows(p).Item("total")) Then
                                    totalperdas = totalperdas + CDbl(dtperdas.Rows(p).Item("total"))
                                End If
                            Next
                        End If
                        totalperdasgeral = totalperdasgeral + totalperdas

                        dtb = Nothing
                        ' Sums only repique entries with cheque=0 for this register and opening.
                        ' Both a missing row and a null sum produce repique = 0.
                        dtb = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor from gw_controle_repique where excluido=0 and idloja='" & TextoSqlSeguro(Idloja) & "' and numero_caixa='" & TextoSqlSeguro(dttotais.Rows(i).Item("numero_caixa")) & "' and cheque=0 and numero_abertura='" & TextoSqlSeguro(dttotais.Rows(i).Item("numero_abertura")) & "'", 1, 30, True)

                        If dtb.Rows.Count > 0 Then
                            If Not IsDBNull(dtb.Rows(0).Item("Valor")) Then
                                repique = dtb.Rows(0).Item("Valor")
                            Else
                                repique = 0
                            End If
                        Else
                            repique = 0
                        End If
                        totalrepique = totalrepique + repique
                        dtb = Nothing
                        ' Grouping by setor gives at most one row per sector. The RETIRADA row is
                        ' taken as the withdrawal, and every other sector's sum is added into
                        ' pagtos.
                        dtb = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor,setor from gw_pagamento_caixa where numero_caixa='" & TextoSqlSeguro(dttotais.Rows(i).Item("numero_caixa")) & "' and numero_abertura='" & TextoSqlSeguro(dttotais.Rows(i).Item("numero_abertura")) & "' and excluido=0 and idloja='" & TextoSqlSeguro(Idloja) & "' group by setor", 1, 30, True)

                        If dtb.Rows.Count > 0 Then
                            ' Both values are reset here and in the empty-result branch, so
                            ' amounts from the previous opening never leak into this row.
                            pagtos = 0
                            retirada = 0
                            For r As Integer = 0 To dtb.Rows.Count - 1
                                If dtb.Rows(r).Item("Setor") = "RETIRADA" Then
                                    If Not IsDBNull(dtb.Rows(r).Item("Valor")) Then
                                        retirada = dtb.Rows(r).Item("Valor")
                                    Else
                                        retirada = 0
                                    End If
                                Else

                                    If Not IsDBNull(dtb.Rows(r).Item("Valor")) Then
                                        pagtos = pagtos + CDbl(dtb.Rows(r).Item("Valor"))
                                    End If
                                End If
                            Next
                        Else
                            pagtos = 0
                            retirada = 0
                        End If
                        totalpagamento = totalpagamento + pagtos
                        totalretirada = totalretirada + retirada

                        ' Faturamento adds the four tender types plus repique. The drawer figure
                        ' then subtracts payments and withdrawals. Example: dinheiro 100 + cheque
                        ' 0 + cartão 50 + ticket 20 + repique 10 = 180; with pagtos 30 and
                        ' retirada 40, gaveta = 180 − 70 = 110.
                        TotalGeralbd = (CDbl(dttotais.Rows(i).Item("Dinheiro")) + CDbl(dttotais.Rows(i).Item("Cheque")) + CDbl(dttotais.Rows(i).Item("Cartao")) + CDbl(dttotais.Rows(i).Item("Ticket")) + repique)
                        ' Assigning the Double to a String converts it to text.
                        ' FormataMoedaBrasil2CasasDecimais later receives that text for the
                        ' Faturamento column.
                        servicodados = TotalGeralbd
                        gaveta = TotalGeralbd - (pagtos + retirada)
                        Totalgeral = Totalgeral + gaveta
                        totaldinheiro = totaldinheiro + CDbl(dttotais.Rows(i).Item("Dinheiro"))
                        totalcheque = totalcheque + CDbl(dttotais.Rows(i).Item("Cheque"))
                        totalcartao = totalcartao + CDbl(dttotais.Rows(i).Item("Cartao"))
                        totalticket = totalticket + CDbl(dttotais.Rows(i).Item("Ticket"))
                        totalcortesia = totalcortesia + CDbl(dttotais.Rows(i).Item("Cortesia"))
                        totaldesconto = totaldesconto + CDbl(dttotais.Rows(i).Item("Desconto"))
                        totalvendas = totalvendas + CDbl(dttotais.Rows(i).Item("Dinheiro")) + CDbl(dttotais.Rows(i).Item("Cheque")) + CDbl(dttotais.Rows(i).Item("Cartao")) + CDbl(dttotais.Rows(i).Item("Ticket"))
                        ' The module only decides which running total, delivery or salão, receives
                        ' the serviço amount. In both branches the row shows the same Servico
                        ' value.
                        If dttotais.Rows(i).Item("modulo") = "DELIVERY" Then
                            Totalservico = Totalservico + CDbl(dttotais.Rows(i).Item("Servico"))
                            servicovalor = dttotais.Rows(i).Item("Servico")
                            servico = dttotais.Rows(i).Item("Servico")
                        Else
                            totalservicosalao = totalservicosalao + CDbl(dttotais.Rows(i).Item("Servico"))
                            servico = dttotais.Rows(i).Item("Servico")
                            servicovalor = dttotais.Rows(i).Item("Servico")
                        End If
                        troco = 0
                        'troco
                        dtb = Nothing
                        ' The troco is read from the opening record whose id equals this
                        ' numero_abertura. When no record matches, it falls back to 0.
                        dtb = RealizaConecaoMysqlDinamicaDataTable("select troco from gw_abertura_caixa where id='" & TextoSqlSeguro(dttotais.Rows(i).Item("numero_abertura")) & "'", 1, 30, True)
                        If dtb.Rows.Count > 0 Then
                            troco = dtb.Rows(0).Item("troco")
                        Else
                            troco = 0
                        End If

                        ' The arguments follow the DataTable column order. Monetary values pass
                        ' through FormataMoedaBrasil2CasasDecimais, but troco is added as read.
                        ' Faturamento receives servicodados, and Taxa/Serviço receives servico.
                        dtresumo.Rows.Add(dttotais.Rows(i).Item("numero_caixa"), dttotais.Rows(i).Item("nome_operador"),
                                          FormataMoedaBrasil2CasasDecimais(dttotais.Rows(i).Item("Dinheiro")),
                                          FormataMoedaBrasil2CasasDecimais(dttotais.Rows(i).Item("Cheque")),
                                          FormataMoedaBrasil2CasasDecimais(dttotais.Rows(i).Item("Cartao")),
                                          FormataMoedaBrasil2CasasDecimais(dttotais.Rows(i).Item("Ticket")),
                                          FormataMoedaBrasil2CasasDecimais(repique),
                                          FormataMoedaBrasil2CasasDecimais(servicodados),
                                          FormataMoedaBrasil2CasasDecimais(pagtos),
                                          FormataMoedaBrasil2CasasDecimais(retirada),
                                          FormataMoedaBrasil2CasasDecimais(gaveta),
                                          FormataMoedaBrasil2CasasDecimais(dttotais.Rows(i).Item("Cortesia")),
                                          FormataMoedaBrasil2CasasDecimais(dttotais.Rows(i).Item("Pendura")),
                                          FormataMoedaBrasil2CasasDecimais(servico),
                                          FormataMoedaBrasil2CasasDecimais(dttotais.Rows(i).Item("Desconto")),
                                          FormataMoedaBrasil2CasasDecimais(totalperdas),
                                          troco)


                    Next
                End If

                ' These view settings are applied only when the main query returned rows;
                ' BestFitColumns runs after binding so widths reflect the loaded data.
                grdControlResumo.DataSource = dtresumo


                ' Turning off auto width lets BestFitColumns size each column to its content
                ' instead of squeezing all of them into the grid width.
                grdViewResumo.OptionsView.ColumnAutoWidth = False

                grdViewResumo.OptionsView.ShowGroupPanel = False

                ' The footer must be visible for the Sum summaries requested in CriaColunaResumo
                ' to be shown.
                grdViewResumo.OptionsView.ShowFooter = True

                grdViewResumo.BestFitColumns()


            End If
            ' The form is re-enabled only when the Try block completes. If an exception is raised,
            ' the Catch branch only logs the error.
            Me.Enabled = True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads all data through CarregaDadosGeral when this option is clicked.
    ''' </summary>
    Private Sub optcupons_Click(sender As Object, e As EventArgs)
        CarregaDadosGeral()
    End Sub
    ''' <summary>
    ''' Sets each point's legend text to its argument, so the legend names the arguments rather than
    ''' the series. Any exception while drawing is discarded silently.
    ''' </summary>
    Private Sub ChartControl1_CustomDrawSeriesPoint(ByVal sender As Object, ByVal e As CustomDrawSeriesPointEventArgs)
        Try
            e.LegendText = e.SeriesPoint.Argument
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same reload as optcupons_Click, for the other option.
    ''' </summary>
    Private Sub optcaixa_Click(sender As Object, e As EventArgs)
        CarregaDadosGeral()
    End Sub

    ''' <summary>
    ''' Changing the selected register reloads everything through CarregaDadosGeral.
    ''' </summary>
    Private Sub cbocaixa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbocaixa.SelectedIndexChanged
        CarregaDadosGeral()
    End Sub
    ''' <summary>
    ''' Clicking GridControl1 runs SelecaoCupons.
    ''' </summary>
    Private Sub GridControl1_Click_1(sender As Object, e As EventArgs) Handles GridControl1.Click
        SelecaoCupons()
    End Sub

    ''' <summary>
    ''' Turns any value into text with Convert.ToString, then escapes it with
    ''' MySqlHelper.EscapeString before it is concatenated inside quotes in the SQL text above.
    ''' </summary>
    Private Shared Function TextoSqlSeguro(ByVal valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function
End Class
