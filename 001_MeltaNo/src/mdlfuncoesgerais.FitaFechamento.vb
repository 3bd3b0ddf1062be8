' Prints the cash-closing report for one cash session on the fiscal printer, one management-report
' line at a time, with every figure read from MySQL tables filtered by the session number and the
' shared Idloja value. Control first passes through a printer probe: the printer is enabled,
' released, a report is opened and its title printed. When the configured model is not ECF, or the
' probe fails and the operator asks for contingency, the method only calls GravaImpressaoProducao
' or returns without printing. On the normal path it prints the opening data, then a
' reconciliation of system totals against the manually counted drawer, then optional management
' lists switched by module-level flags, pending tables and deliveries, ticket and POS sections,
' product losses and a version footer, and finally closes the report. The print calls rely on the
' report opened by the probe, and the Finally block closes that report whenever the method leaves
' while RelatorioAberto is still True.
Imports MySql.Data.MySqlClient

Partial Module mdlfuncoesgerais
    ''' <summary>
    ''' Returns True when the whole report printed and closed. It also returns True when nothing was
    ''' printed, either because the model is not ECF or because the operator answered the
    ''' printer-failure dialog. It returns False when a print line or the close fails, when no
    ''' gw_abertura_caixa row has the given id, or on any exception. NumeroFechamentoImpressao is
    ''' matched against the id of the cash-opening row and against the numero_abertura or
    ''' numero_fechamento columns of most queries, and it is printed unescaped in the header.
    ''' </summary>
    Public Function VendasImprimirFitaFechamento(ByVal NumeroFechamentoImpressao As String) As Boolean
        ' Declared outside the Try so the Finally block can read it. It becomes True only when
        ' EcfRelatorioAbre succeeds, and it is set back to False just before the explicit close at
        ' the end. The Finally therefore closes the report on the paths that leave while it is
        ' still open: a failed print line, an exception, a missing opening row, or a probe that
        ' failed after the report had opened.
        Dim RelatorioAberto As Boolean
        Try
            Dim dtFechamentoTemp As New DataTable
            Dim dtFechamento As New DataTable
            Dim dtNumeroTrasferencia As New DataTable
            Dim TotalCartao As Double
            Dim TotalCheque As Double
            Dim TotalCortesia As Double
            Dim TotalDesconto As Double
            Dim TotalDinheiro As Double
            Dim TotalPagamento As Double
            Dim TotalPendura As Double
            Dim TotalRetirada As Double
            Dim TotalServvico As Double
            Dim TotalTicket As Double
            Dim TotalRepique As Double
            Dim TotalGaveta As Double
            Dim TotalTransferido As Double
            Dim QtdTransferida As Double
            Dim TotalTicketPOSQtd As Double
            Dim TotalTicketPOSValor As Double
            Dim TotalGeralQTD As Double
            Dim TotalGeralR As Double
            Dim QtdMesaTmp As Double
            Dim totalMovPendente As Double
            Dim QtdMovTotalGeral As Double
            Dim vlrTotalGeral As Double
            Dim totalserviconaogarcom As Double
            Dim totalPagamentoEfetuado As Double
            Dim totalRetiradaEfetuada As Double
            Dim TotalDif As Double
            Dim StrValorTotal As Double
            Dim AValor As Double
            Dim ValorTotalMesa As Double
            Dim PessoasCartao As Double
            Dim NUMEROPESSOASMESA As Double
            Dim PessoasBalcao As Double
            Dim PessoasDelivery As Double
            Dim TotalProdutosVendidosSemServico As Double
            Dim TotalVENDASSEMSERVICO As Double
            Dim VlrTroco As Double
            Dim VlrTrocoProximo As Double
            Dim DiferencaTrocoStr As Double
            Dim TamanhoLinha As Long
            Dim TamanhoLinhaDescricao As Long
            Dim TamanhoEspaco As Integer
            Dim Contador As Integer
            Dim GLInst As String
            Dim RetornoEcf As String
            Dim VlrTrocoStr As String
            Dim VlrTrocoProximoStr As String
            Dim VlrTrocoProximoStrRecuperado As String
            Dim StrValorFormatado As String
            Dim StrQuantidadeFormatado As String
            Dim strTotalVendaFormatado As String
            Dim StrFormatada As String
            Dim strTVS As String
            Dim StrQtdTotal As String
            Dim strRegua As String
            Dim Sql As String
            Dim mensagemVenda As String
            Dim strCartaoTotal As String
            Dim AtivaEcf As Boolean
            Dim Impressora_Liberada As Boolean
            Dim RelatorioFechado As Boolean
            Dim ImpressoraLigada As Boolean
            Dim GLAtiv As Boolean
            Dim dtpagamento As DataTable
            Dim dtRepique As DataTable
            Dim dtProdutos As DataTable
            Dim dtRetiradas As DataTable
            Dim dtNumeroDelivery As DataTable
            Dim dtMesa As DataTable
            Dim dtProdutosVendidosPerdidos As DataTable
            Dim NumeroFechamentoSql As String

            ' Any model other than ECF skips the printer probe and jumps to the label inside the
            ' contingency block. It calls GravaImpressaoProducao and returns True without running
            ' any query and without setting RelatorioAberto, so the Finally has nothing to close.
            If ModeloEmissorCupomFiscal <> "ECF" Then
                GoTo ImpressaoProducao_inicial
            End If
            ' The probe is a chain of four steps: the printer must be active, then released, then
            ' a management report must open with NumeroRelatorioGerencialProduto, then the title
            ' line must print. RetornoEcf becomes "OK" only when all four succeed. Any earlier
            ' failure stores EcfMensagemErroRetorno instead, and the later steps are not
            ' attempted.
            AtivaEcf = EcfAtiva()

            If AtivaEcf = True Then

                Impressora_Liberada = EcfLiberacao(True)

                If Impressora_Liberada = True Then

                    ' From here on a True result means a report is open, and the Finally block
                    ' will close it if the method leaves before the normal close near the end.
                    RelatorioAberto = EcfRelatorioAbre(NumeroRelatorioGerencialProduto)

                    If RelatorioAberto = True Then

                        ' The title is printed as part of the probe. On the normal path it is
                        ' already on paper before the opening data below, so the body starts
                        ' directly with the closing number.
                        GLInst = "Fechamento de Caixa"
                        GLAtiv = EcfRelatorioImprime(GLInst)

                        If GLAtiv = True Then

                            RetornoEcf = "OK"

                        Else

                            RetornoEcf = EcfMensagemErroRetorno

                        End If

                    Else

                        RetornoEcf = EcfMensagemErroRetorno

                    End If

                Else

                    RetornoEcf = EcfMensagemErroRetorno

                End If
            Else
                RetornoEcf = EcfMensagemErroRetorno
            End If
            ' Every probe failure arrives here. The dialog's default button is No. Answering No
            ' returns True at once with nothing printed. Answering Yes calls
            ' GravaImpressaoProducao only when ImpressaoContingenciaConta is "1" and then also
            ' returns True, so the caller sees success in every branch of this block.
            If Not (RetornoEcf = "OK") Then
                ' The dialog text is fixed and does not include the driver message held in
                ' RetornoEcf. Its only effect on control is the comparison with MsgBoxResult.Yes,
                ' which is stored in ImpressoraLigada.
                ImpressoraLigada = MsgBox("Erro na comunicação com a impressora fiscal:" + vbCrLf + "Você deseja abrir o sistema em modo de Contingência?" + vbCrLf + "" + vbCrLf + "Se caso você escolher SIM observer o texto abaixo da Portaria CAT-55 de 14/07/98:" + vbCrLf + "" + vbCrLf + "Artigo 19 – Na impossibilidade de uso de ECF, por falta de energia elétrica ou em decorrência de" + vbCrLf + "outro motivo que impeça utilização simultânea de todos os equipamentos, os documentos fiscais serão" + vbCrLf + "emitidos por outro meio, inclusive o manual, e deverão ser registrados no ECF, tão logo normalizada" + vbCrLf + "a situação pelo valor total dos documentos emitidos no período, respeitada a situação tributária de " + vbCrLf + "cada operação ou prestação, devendo ainda, a ocorrência ser registrada, pelo usuário do equipamento," + vbCrLf + "no Livro de Utilização de Documentos Fiscais e Termos de Ocorrências (RUDFTO), modelo 6. Portaria CAT-55/98" + vbCrLf + "Fundamento: artigo 19 da Portaria CAT-55/98, na redação da Portaria CAT-58/99 e artigo132-A do RICMS/00.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes


                ' If the report opened but the title print failed, RelatorioAberto is still True
                ' here, and the Finally closes the report after this Return.
                If Not (ImpressoraLigada = True) Then


                    Return True

                End If
                If ImpressaoContingenciaConta = "1" Then
ImpressaoProducao_inicial:
                    ' Both the non-ECF jump and the contingency branch reach this call. It passes
                    ' NumeroCaixa, Idloja, "MESA" twice, the closing number and the report title,
                    ' and its result is ignored before the method returns True.
                    GravaImpressaoProducao(NumeroCaixa, Idloja, "MESA", "MESA", NumeroFechamentoImpressao, "FECHAMENTO DE CAIXA")

                End If
                Return True

            End If

            ' If turns a Nothing argument into an empty string. MySqlHelper.EscapeString escapes
            ' quote and backslash characters so the number can sit inside the single-quoted
            ' literals of the queries that use NumeroFechamentoSql. The unescaped parameter is
            ' kept for the printed header.
            NumeroFechamentoSql = MySqlHelper.EscapeString(If(NumeroFechamentoImpressao, ""))
            ' Only the first row's troco_proximo is read, and with no rows the next-session float
            ' is 0. A DBNull in that column would fail the conversion to Double, which ends in the
            ' Catch and returns False.
            dtFechamentoTemp = RealizaConecaoMysqlDinamicaDataTable("select troco_proximo from gw_preconciliacao where numero_abertura='" + NumeroFechamentoSql + "' and idloja='" & Idloja & "'", 1, 30, True)
            If dtFechamentoTemp.Rows.Count > 0 Then
                VlrTrocoProximo = dtFechamentoTemp.Rows(0)("troco_proximo")
            Else
                VlrTrocoProximo = 0


            End If

            ' The Double is turned into a string and passed through FormataMoedaMysql, while the
            ' opening float uses FormataMoedaBrasil2CasasDecimais. This FormataMoedaMysql string
            ' is what the Troco Prox(Cx) line prints and measures.
            VlrTrocoProximoStr = VlrTrocoProximo
            VlrTrocoProximoStr = FormataMoedaMysql(VlrTrocoProximoStr)

            ' The cash-opening row is looked up by an id equal to the closing number. When no row
            ' matches, the whole report body is skipped and execution falls to the Return False
            ' after this block, and the Finally then closes the report that the probe opened.
            dtFechamento = RealizaConecaoMysqlDinamicaDataTable("select * from gw_abertura_caixa where id='" & NumeroFechamentoSql & "' and idloja='" & Idloja & "'", 1, 30, True)
            If dtFechamento.Rows.Count > 0 Then
                ' VlrTroco keeps the numeric opening float for the difference line, while
                ' VlrTrocoStr holds the formatted copy that is printed and measured for padding.
                VlrTroco = dtFechamento.Rows(0)("troco")

                VlrTrocoStr = dtFechamento.Rows(0)("troco")
                VlrTrocoStr = FormataMoedaBrasil2CasasDecimais(VlrTrocoStr)
                ' TamanhoLinha is the working width, eight columns less than EcfBase.Colunas, and
                ' every right-aligned line of the reconciliation pads to it. For example, with 48
                ' columns it is 40, which the worked numbers below assume.
                TamanhoLinha = EcfBase.Colunas - 8
                GLInst = "Fechamento n: " + "<e>" + NumeroFechamentoImpressao + "</e>"

                ' Every printed line follows the same pattern. On failure the driver message is
                ' shown and the method returns False at once. Later lines are not printed, and
                ' the Finally closes the report.
                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                ' The cash number, the opening and closing date-times and both operator names come
                ' straight from the opening row. The date-times are concatenated as returned, with
                ' no formatting in this method.
                GLInst = "N.Caixa: " + "<e>" & dtFechamento.Rows(0)("numero_caixa") & "</e>"

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                GLInst = "Dta.Abertura: " & dtFechamento.Rows(0)("datahoraabertura")

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                GLInst = "Dta.Fechamento: " & dtFechamento.Rows(0)("datahorafechamento")

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                ' nome_operador is printed as the opening operator and nome_gerente as the closing
                ' one, both read from the same gw_abertura_caixa row.
                GLInst = "Operador (Ab): " & dtFechamento.Rows(0)("nome_operador")

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                GLInst = "Operador (Fc): " & dtFechamento.Rows(0)("nome_gerente")

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                ' A value wrapped in <e> tags reserves twice its length, and a plain value
                ' reserves its length once. With TamanhoLinha 40 and a 6-character value, the
                ' 15-character label leaves 40 - 15 - 12 = 13 spaces. If a label and value ever
                ' exceed the width, Space receives a negative count and throws, which ends in the
                ' Catch and returns False.
                GLInst = "Troco Abertura:" + Space(TamanhoLinha - 15 - (Len(VlrTrocoStr)) * 2) + "<e>" & VlrTrocoStr & "</e>"

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                ' The next-session float uses the same doubled-width padding as the opening float,
                ' measured on the FormataMoedaMysql string built above.
                GLInst = "Troco Prox(Cx):" + Space(TamanhoLinha - 15 - (Len(VlrTrocoProximoStr)) * 2) + "<e>" & VlrTrocoProximoStr & "</e>"

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                ' The difference is the opening float minus the float left for the next session.
                ' Opening with 200 and leaving 150 gives 50, and a larger next float gives a
                ' negative figure.
                DiferencaTrocoStr = VlrTroco - VlrTrocoProximo

                ' The difference is formatted twice, once to measure it for the padding and once
                ' to print it. The 18-character label is subtracted as a literal count.
                GLInst = "Dif. Troco (ab-fc)" + Space(TamanhoLinha - 18 - (Len(FormataMoedaBrasil2CasasDecimais(DiferencaTrocoStr)) * 2)) + "<e>" & FormataMoedaBrasil2CasasDecimais(DiferencaTrocoStr) & "</e>"

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                ' These resets matter for the rest of the method. From here on VlrTroco and
                ' VlrTrocoProximo are 0, so every later formula that adds the opening float or
                ' subtracts the next float leaves the result unchanged, and TotalGaveta minus
                ' VlrTrocoProximo keeps the raw manual total.
                VlrTroco = 0
                VlrTrocoProximo = 0
                VlrTrocoProximoStr = "0"
                ' Rules are fixed literals, so their width does not change with TamanhoLinha or
                ' the printer's column count.
                GLInst = ("------------------------------------------------")

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                ' Centering divides the leftover width by two with floating division, and Space
                ' receives the result converted to Integer. With TamanhoLinha 40 the 20-character
                ' title gets 10 spaces. An odd remainder such as 23 gives 11.5, which rounds to
                ' the even value 12.
                GLInst = Space((TamanhoLinha - Len("Conciliacao de Caixa")) / 2) + "Conciliacao de Caixa"

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If


                ' The manual block is built into one multi-line string now but is sent to the
                ' printer only later. It prints after the system totals and the Resultado(Gaveta)
                ' line, so on paper the expected drawer figure comes before the counted one.
                Dim Valores_Manuais As String
                Valores_Manuais = "Valores Manuais(Bordero): " + vbCrLf
                Valores_Manuais = Valores_Manuais & "AQUI VOCE INFORMOU O QUE TINHA NA GAVETA" & vbCrLf
                Valores_Manuais = Valores_Manuais & "" & vbCrLf
                Dim dtSangriasExcluidas As New DataTable

                ' This Repique total sums only the non-excluded rows with cheque=0. In this method
                ' the cheque column works as a code: rows with 1 are noted under the Cheque line,
                ' rows with 2 under the Cartao line, and the later Repique line sums all of them
                ' together. SUM over no rows returns one NULL row, so the total stays at its
                ' default 0.
                dtSangriasExcluidas = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor from gw_controle_repique where excluido=0 and numero_abertura='" + NumeroFechamentoSql + "' and cheque=0 and idloja='" & Idloja & "'", 1, 30, True)
                If dtSangriasExcluidas.Rows.Count > 0 Then
                    If Not IsDBNull(dtSangriasExcluidas.Rows(0)("Valor")) Then
                        TotalRepique = dtSangriasExcluidas.Rows(0)("Valor")
                    End If
                End If

                dtFechamento = New DataTable
                ' TotalRetirada is the sum of non-excluded RETIRADA rows for this session. The
                ' detailed RETIRADAS EFETUADAS list near the end uses the same filter, so its
                ' total adds up the same rows.
                dtFechamento = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor from gw_pagamento_caixa where excluido=0 and numero_abertura='" & NumeroFechamentoSql & "' and setor='RETIRADA' and idloja='" & Idloja & "'", 1, 30, True)

                If dtFechamento.Rows.Count > 0 Then
                    If Not IsDBNull(dtFechamento.Rows(0)("Valor")) Then

                        TotalRetirada = dtFechamento.Rows(0)("Valor")
                    Else
                        TotalRetirada = 0

                    End If
                End If


                'Este tem que linhar no Cupom o que tinha na gaveta
                'Tem que ter a mesma valor do cupom de abertura 

                dtpagamento = Nothing
                ' Each pre-reconciliation row becomes one line: the description and type joined by
                ' " / " and cut to 28 characters, then spaces so the formatted value ends at
                ' TamanhoLinha. A 10-character label with a 6-character value at width 40 gets 24
                ' spaces. TotalGaveta accumulates the raw values and becomes the manual total that
                ' the final difference compares against.
                dtpagamento = RealizaConecaoMysqlDinamicaDataTable("select * from gw_preconciliacao where numero_abertura='" & NumeroFechamentoSql & "' and idloja='" & Idloja & "'", 1, 30, True)
                If dtpagamento.Rows.Count > 0 Then
                    For Contador = 0 To dtpagamento.Rows.Count - 1
                        StrValorFormatado = dtpagamento.Rows(Contador)("Valor")
                        StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                        TamanhoEspaco = (TamanhoLinha - (Len(Mid(dtpagamento.Rows(Contador)("descricao_pag") & " / " & dtpagamento.Rows(Contador)("tipo_pag"), 1, 28)) + Len(StrValorFormatado)))
                        Valores_Manuais = Valores_Manuais & Mid((dtpagamento.Rows(Contador)("descricao_pag") & " / " & dtpagamento.Rows(Contador)("tipo_pag")), 1, 28) & Space(TamanhoEspaco) & StrValorFormatado & vbCrLf
                        TotalGaveta = TotalGaveta + dtpagamento.Rows(Contador)("Valor")

                    Next

                End If
                TotalGaveta = TotalGaveta
                StrValorFormatado = TotalGaveta
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)

                TamanhoEspaco = (TamanhoLinha - (14 + Len(StrValorFormatado)))

                ' Total Manual wraps its value in <e> tags, so its length counts twice. A
                ' 6-character total at width 40 gets 40 - 12 - 12 = 16 spaces.
                Valores_Manuais = Valores_Manuais & "Total Manual" & Space(TamanhoLinha - 12 - (Len(StrValorFormatado)) * 2) & "<e>" & StrValorFormatado & "</e>" & vbCrLf
                ' VlrTrocoProximo is already 0 here, so TotalGaveta keeps the plain sum of the
                ' manual rows for the final difference.
                TotalGaveta = TotalGaveta - VlrTrocoProximo
                StrValorFormatado = TotalGaveta
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                ' The closing rule is appended without a trailing line break. The block as a whole
                ' goes to the printer in a single call later.
                Valores_Manuais = Valores_Manuais & "                                   -------------"

                ''Valores do sistema
                GLInst = "Valores Sistema: "

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                Dim dtRecebimentomov As New DataTable

                ' One aggregate row holds a sum for each payment form. Each column is checked for
                ' DBNull separately because SUM returns NULL when no row matches, which leaves
                ' that total at 0. The lookups use different casing than the aliases, which
                ' DataTable resolves without regard to case.
                dtRecebimentomov = RealizaConecaoMysqlDinamicaDataTable("select  sum(dinheiro)as dinheiro,sum(cheque) as cheque,sum(cartao)as cartao,sum(ticket)as ticket,sum(cortesia)as cortesia,sum(pendura)as pendura,sum(desconto) as desconto,sum(servico) as servico from gw_recebimento_mov where numero_abertura='" + NumeroFechamentoSql + "' and excluido=0 and idloja='" & Idloja & "'", 1, 30, True)

                If dtRecebimentomov.Rows.Count > 0 Then

                    If Not IsDBNull(dtRecebimentomov.Rows(0)("Dinheiro")) Then

                        TotalDinheiro = dtRecebimentomov.Rows(0)("Dinheiro")

                    End If
                    If Not IsDBNull(dtRecebimentomov.Rows(0)("Cheque")) Then

                        TotalCheque = dtRecebimentomov.Rows(0)("Cheque")

                    End If
                    If Not IsDBNull(dtRecebimentomov.Rows(0)("Ticket")) Then

                        TotalTicket = dtRecebimentomov.Rows(0)("Ticket")

                    End If
                    If Not IsDBNull(dtRecebimentomov.Rows(0)("Cartao")) Then

                        TotalCartao = dtRecebimentomov.Rows(0)("Cartao")

                    End If
                    If Not IsDBNull(dtRecebimentomov.Rows(0)("Cortesia")) Then

                        TotalCortesia = dtRecebimentomov.Rows(0)("Cortesia")

                    End If
                    If Not IsDBNull(dtRecebimentomov.Rows(0)("Pendura")) Then

                        TotalPendura = dtRecebimentomov.Rows(0)("Pendura")

                    End If
                    If Not IsDBNull(dtRecebimentomov.Rows(0)("Desconto")) Then

                        TotalDesconto = dtRecebimentomov.Rows(0)("Desconto")

                    End If
                    If Not IsDBNull(dtRecebimentomov.Rows(0)("Servico")) Then

                        TotalServvico = dtRecebimentomov.Rows(0)("Servico")

                    End If

                End If
                StrValorTotal = TotalDinheiro + TotalCheque + TotalTicket + TotalCartao + TotalRepique

                StrValorFormatado = StrValorTotal
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)


                TamanhoEspaco = (TamanhoLinha - (18 + Len(StrValorFormatado)))
                StrValorFormatado = TotalDinheiro
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)


                ' The padding subtracts the 10-character label "Dinheiro: " and the value once.
                ' The amount is right-aligned to TamanhoLinha without <e> tags.
                TamanhoEspaco = (TamanhoLinha - (10 + Len(StrValorFormatado)))


                GLInst = "Dinheiro: " + Space(TamanhoEspaco) + StrValorFormatado

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If


                StrValorFormatado = TotalCheque
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)


                TamanhoEspaco = (TamanhoLinha - (8 + Len(StrValorFormatado)))

                GLInst = "Cheque: " + Space(TamanhoEspaco) + StrValorFormatado + vbCrLf

                'Quando existir a fita de repique do dia anterior que foi computada no cheque
                'ou outra forma
                Dim totalcuponsexcluidosCheque As Double
                totalcuponsexcluidosCheque = 0
                dtSangriasExcluidas = Nothing
                ' Repique rows coded cheque=1 are summed on their own. A positive sum adds a
                ' second line under the Cheque figure naming that amount. Zero, a NULL sum or no
                ' rows print the Cheque line alone.
                dtSangriasExcluidas = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor from gw_controle_repique where excluido=0 and idloja='" & Idloja & "' and numero_abertura='" & NumeroFechamentoSql & "' and cheque=1", 1, 30, True)

                If dtSangriasExcluidas.Rows.Count > 0 Then
                    If Not IsDBNull(dtSangriasExcluidas.Rows(0)("Valor")) Then
                        totalcuponsexcluidosCheque = dtSangriasExcluidas.Rows(0)("Valor")
                    Else
                        totalcuponsexcluidosCheque = 0
                    End If

                Else
                    totalcuponsexcluidosCheque = 0

                End If

                If totalcuponsexcluidosCheque > 0 Then

                    GLInst = "Cheque: " + Space(TamanhoEspaco) + StrValorFormatado + vbCrLf
                    GLInst = GLInst + "Existe R$ " & FormataMoedaBrasil2CasasDecimais(totalcuponsexcluidosCheque) & " de repique no cheque!"
                Else
                    GLInst = "Cheque: " + Space(TamanhoEspaco) + StrValorFormatado

                End If


                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                Dim totalcuponsexcluidosConvenio As Double
                totalcuponsexcluidosConvenio = 0
                dtSangriasExcluidas = Nothing
                ' The same pattern runs for cheque=2, whose amount is noted under the Cartao line
                ' instead of the Cheque line.
                dtSangriasExcluidas = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor from gw_controle_repique where excluido=0 and idloja='" & Idloja & "' and numero_abertura='" & NumeroFechamentoSql & "' and cheque=2", 1, 30, True)

                If dtSangriasExcluidas.Rows.Count > 0 Then
                    If Not IsDBNull(dtSangriasExcluidas.Rows(0)("Valor")) Then
                        totalcuponsexcluidosConvenio = dtSangriasExcluidas.Rows(0)("Valor")
                    Else
                        totalcuponsexcluidosConvenio = 0
                    End If

                Else
                    totalcuponsexcluidosConvenio = 0

                End If

                dtFechamento = New DataTable
                GLInst = ""
                StrValorFormatado = TotalCartao
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)

                TamanhoEspaco = (TamanhoLinha - (8 + Len(StrValorFormatado)))
                ' The optional note is joined with vbCrLf, so the card line and its note go to the
                ' printer in a single call.
                GLInst = "Cartao: " + Space(TamanhoEspaco) + StrValorFormatado
                If totalcuponsexcluidosConvenio > 0 Then
                    GLInst = GLInst & vbCrLf & "Existe R$ " & FormataMoedaBrasil2CasasDecimais(totalcuponsexcluidosConvenio) & " de repique no cartao!"

                End If

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If


                ' The Ticket line subtracts the 8-character label "Ticket: " and the value once.
                StrValorFormatado = TotalTicket
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)

                TamanhoEspaco = (TamanhoLinha - (8 + Len(StrValorFormatado)))

                GLInst = "Ticket: " + Space(TamanhoEspaco) & StrValorFormatado

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                StrValorFormatado = VlrTroco
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                TamanhoEspaco = (TamanhoLinha - (9 + Len(StrValorFormatado)))
                StrValorFormatado = TotalDinheiro + TotalCheque + TotalTicket + TotalCartao + VlrTroco
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                StrValorFormatado = TotalDinheiro + TotalCheque + TotalTicket + TotalCartao + VlrTroco - VlrTrocoProximo
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)


                ' Repique Manual prints TotalRepique as summed at the start of the reconciliation,
                ' which covers only the cheque=0 rows, padded with the value counted once.
                VlrTrocoProximoStrRecuperado = TotalRepique
                VlrTrocoProximoStrRecuperado = FormataMoedaBrasil2CasasDecimais(VlrTrocoProximoStrRecuperado)
                GLInst = "Repique Manual" & Space(TamanhoLinha - 14 - Len(VlrTrocoProximoStrRecuperado)) & VlrTrocoProximoStrRecuperado

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                'Total Geral
                StrValorFormatado = TotalDinheiro + TotalCheque + TotalTicket + TotalCartao + VlrTroco + TotalRepique - VlrTrocoProximo

                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                GLInst = "Sistema Valor Bruto" & Space(TamanhoLinha - 19 - Len(StrValorFormatado) * 2) & "<e>" & StrValorFormatado & "</e>" & vbCrLf

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                'Pagamentos e retiradas e resultado
                'Pagamento
                dtRetiradas = New DataTable

                ' TotalPagamento sums the non-excluded PAGAMENTO rows and uses the same NULL
                ' handling as the other sums. The PAGAMENTOS EFETUADOS list near the end uses this
                ' filter as well.
                dtRetiradas = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor from gw_pagamento_caixa where excluido=0 and numero_abertura='" & NumeroFechamentoSql & "' and setor='PAGAMENTO' and idloja='" & Idloja & "'", 1, 30, True)


                If dtRetiradas.Rows.Count > 0 Then

                    If Not IsDBNull(dtRetiradas.Rows(0)("Valor")) Then

                        TotalPagamento = dtRetiradas.Rows(0)("Valor")

                    Else
                        TotalPagamento = 0

                    End If

                End If
                StrValorFormatado = TotalPagamento
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                TamanhoEspaco = (TamanhoLinha - (14 + Len(StrValorFormatado)))
                ' The padding subtracts the 13-character label and the value once, so the amount
                ' ends at TamanhoLinha.
                GLInst = "Pagamentos(-)" & Space(TamanhoLinha - 13 - Len(StrValorFormatado)) & StrValorFormatado

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                StrValorFormatado = TotalRetirada
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)

                ' Retiradas(-) prints TotalRetirada, read before the system block, with the
                ' 12-character label subtracted.
                GLInst = "Retiradas(-)" & Space(TamanhoLinha - 12 - Len(StrValorFormatado)) & StrValorFormatado
                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                ' The drawer result is the gross minus payments and withdrawals. Continuing the
                ' example, 970 gross with 30 paid and 40 withdrawn prints 900, followed by a fixed
                ' line saying this amount must be in the drawer.
                StrValorFormatado = TotalDinheiro + TotalCheque + TotalTicket + TotalCartao + VlrTroco + TotalRepique - (VlrTrocoProximo + TotalPagamento + TotalRetirada)
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)

                GLInst = "Resultado(Gaveta)" & Space(TamanhoLinha - 17 - Len(StrValorFormatado) * 2) & "<e>" & StrValorFormatado & "</e>" & vbCrLf
                GLInst = GLInst & "Este Valor tem que ter na sua GAVETA"

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                GLInst = "                                   -------------"
                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                ' The whole manual block built earlier goes to the printer here as one multi-line
                ' string.
                GLAtiv = EcfRelatorioImprime(Valores_Manuais)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If


                ' The final section compares the manual total with the system result and prints
                ' the difference under one of three labels.
                GLInst = "Resultado Final"
                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If


                ' This repeats the drawer result as a Double for the comparison. TotalDif is
                ' manual minus system. It is passed through FormataMoedaBrasil2CasasDecimais and
                ' stored back into the Double before its sign chooses the line below.
                StrValorTotal = TotalDinheiro + TotalCheque + TotalTicket + TotalCartao + VlrTroco + TotalRepique - (VlrTrocoProximo + TotalPagamento + TotalRetirada)

                TotalDif = TotalGaveta - StrValorTotal
                TotalDif = FormataMoedaBrasil2CasasDecimais(TotalDif)
                StrValorFormatado = TotalGaveta

                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                ' Total Manual repeats the manual sum with doubled-width padding. The system
                ' result follows it, labelled with a minus sign.
                GLInst = "Total Manual" & Space(TamanhoLinha - 12 - Len(StrValorFormatado) * 2) & "<e>" & StrValorFormatado & "</e>"

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                StrValorFormatado = StrValorTotal
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                GLInst = "Resultado Sistema(-)" & Space(TamanhoLinha - 20 - Len(StrValorFormatado) * 2) & "<e>" & StrValorFormatado & "</e>"

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                ' A negative difference means less was counted than expected and prints Falta em
                ' Caixa. Zero prints Zerado, and a positive difference prints Sobra em Caixa. With
                ' 890 counted against 900 expected, TotalDif is -10 and the shortage line prints.
                If TotalDif < 0 Then

                    StrValorFormatado = TotalDif
                    StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                    GLInst = "Falta em Caixa" & Space(TamanhoLinha - 14 - Len(StrValorFormatado) * 2) & "<e>" & StrValorFormatado & "</e>"
                    GLAtiv = EcfRelatorioImprime(GLInst)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                Else
                    If TotalDif = 0 Then
                        StrValorFormatado = TotalDif
                        StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                        GLInst = "Zerado" & Space(TamanhoLinha - 6 - Len(StrValorFormatado) * 2) & "<e>" & StrValorFormatado & "</e>"
                        GLAtiv = EcfRelatorioImprime(GLInst)
                        If GLAtiv = False Then
                            MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                    Else
                        StrValorFormatado = TotalDif
                        StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                        GLInst = "Sobra em Caixa" & Space(TamanhoLinha - 14 - Len(StrValorFormatado) * 2) & "<e>" & StrValorFormatado & "</e>"
                        GLAtiv = EcfRelatorioImprime(GLInst)
                        If GLAtiv = False Then
                            MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                    End If


                End If

                GLInst = ""
                GLInst = ("------------------------------------------------")

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                ' Management data starts here. From this point the sections list details and
                ' counts instead of reconciliation figures.
                GLInst = Space((TamanhoLinha - Len("DADOS GERENCIAIS")) / 2) + "DADOS GERENCIAIS"

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                GLInst = ("------------------------------------------------")

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                ' This list and the cancelled-coupon, received-coupon, transferred and
                ' products-sold lists are each switched by a flag compared with the string "1".
                ' Any other value skips the whole section, totals included.
                If ImprimirListagemProdutosCancelados = "1" Then
                    mensagemVenda = Space((TamanhoLinha - Len("Produtos Cancelados")) / 2) + "Produtos Cancelados"

                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    Dim dtProdutosCancelados As New DataTable

                    mensagemVenda = ""
                    ' Deleted items for the session, grouped by product code and ordered by total
                    ' value descending. Rows whose summed qtd is NULL are skipped and add nothing
                    ' to the totals.
                    dtProdutosCancelados = RealizaConecaoMysqlDinamicaDataTable("select sum(qtd) as qtd,sum(total) as total,descricao_produto from gw_produtos_excluidos where numero_abertura='" & NumeroFechamentoSql & "' and idloja='" & Idloja & "' group by codigo_produto order by total desc", 1, 30, True)

                    If dtProdutosCancelados.Rows.Count > 0 Then
                        For Contador = 0 To dtProdutosCancelados.Rows.Count - 1

                            If Not IsDBNull(dtProdutosCancelados.Rows(Contador)("Qtd")) Then
                                ' The description, the gap and the quantity together fill 38
                                ' characters. The value then fills an 8-character field. Both gaps
                                ' are held at a minimum of one space, so a long description or
                                ' value cannot give Space a negative count.
                                TamanhoLinhaDescricao = 38 - (Len(Mid(dtProdutosCancelados.Rows(Contador)("descricao_produto"), 1, 30)) + Len(dtProdutosCancelados.Rows(Contador)("Qtd")))

                                If TamanhoLinhaDescricao < 1 Then
                                    TamanhoLinhaDescricao = 1

                                End If
                                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(dtProdutosCancelados.Rows(Contador)("total"))
                                Dim TamanhoLinhaQTD As Long
                                TamanhoLinhaQTD = 8 - (Len(StrValorFormatado))

                                If TamanhoLinhaQTD < 1 Then
                                    TamanhoLinhaQTD = 1

                                End If

                                mensagemVenda = Mid(dtProdutosCancelados.Rows(Contador)("descricao_produto"), 1, 30) & Space(TamanhoLinhaDescricao) & Mid(dtProdutosCancelados.Rows(Contador)("Qtd"), 1, 10) & Space(TamanhoLinhaQTD) & StrValorFormatado

                                GLAtiv = EcfRelatorioImprime(mensagemVenda)
                                If GLAtiv = False Then
                                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If

                                mensagemVenda = ""
                                StrQuantidadeFormatado = FormataMoedaBrasil3CasasDecimais(dtProdutosCancelados.Rows(Contador)("Qtd"))

                                strTotalVendaFormatado = FormataMoedaBrasil2CasasDecimais(dtProdutosCancelados.Rows(Contador)("total"))


                                ' TotalGeralQTD and TotalGeralR start at their default 0 here. The
                                ' sector section clears them before reusing them.
                                TotalGeralQTD = TotalGeralQTD + CDbl(dtProdutosCancelados.Rows(Contador)("Qtd"))
                                TotalGeralR = TotalGeralR + CDbl(dtProdutosCancelados.Rows(Contador)("total"))
                                mensagemVenda = ""

                            End If


                        Next


                    End If
                    ' The totals print even when no cancelled product exists, showing zero. The
                    ' quantity is formatted with three decimals and the value with two.
                    StrQuantidadeFormatado = TotalGeralQTD
                    strTotalVendaFormatado = TotalGeralR


                    StrQuantidadeFormatado = FormataMoedaBrasil3CasasDecimais(StrQuantidadeFormatado)
                    strTotalVendaFormatado = FormataMoedaBrasil2CasasDecimais(strTotalVendaFormatado)
                    ' The three-decimal quantity string counts twice in the padding because it is
                    ' wrapped in <e> tags.
                    mensagemVenda = "Qtd Total:" & Space(TamanhoLinha - 10 - Len(StrQuantidadeFormatado) * 2) & "<e>" & StrQuantidadeFormatado & "</e>"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                    mensagemVenda = "Valor Total:" & Space(TamanhoLinha - 12 - Len(strTotalVendaFormatado) * 2) & "<e>" & strTotalVendaFormatado & "</e>"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    mensagemVenda = ("--------------------------------------------")

                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                End If

                mensagemVenda = ""
                If ImprimirListagemCupomCancelados = "1" Then
                    Dim dtCuponCancelados As New DataTable

                    ' Section titles inside the optional lists are centered the same way as the
                    ' main titles, using half the leftover width.
                    mensagemVenda = Space((TamanhoLinha - Len("Cupons Cancelados")) / 2) + "Cupons Cancelados"

                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If


                    mensagemVenda = ""
                    ' The column header is a fixed literal and does not follow TamanhoLinha.
                    mensagemVenda = "Numero Cupom                          Valor"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                    dtRecebimentomov = Nothing

                    mensagemVenda = ""
                    AValor = 0
                    strCartaoTotal = ""

                    ' Cancelled coupons are the gw_recebimento_mov rows with excluido=1, ordered
                    ' by coupon number. Each line puts the coupon number on the left and its
                    ' formatted liquido right-aligned. AValor, cleared just before, sums the raw
                    ' liquido values for the Total line.
                    dtRecebimentomov = RealizaConecaoMysqlDinamicaDataTable("select cupom,numero_pedido,liquido from gw_recebimento_mov where numero_abertura='" + NumeroFechamentoSql + "' and idloja='" & Idloja & "' and excluido=1 order by cupom asc", 1, 30, True)
                    If dtRecebimentomov.Rows.Count > 0 Then
                        For Contador = 0 To dtRecebimentomov.Rows.Count - 1

                            strCartaoTotal = dtRecebimentomov.Rows(Contador)("Liquido")

                            strCartaoTotal = FormataMoedaBrasil2CasasDecimais(strCartaoTotal)


                            TamanhoEspaco = (TamanhoLinha - (Len(dtRecebimentomov.Rows(Contador)("Cupom")) + Len(strCartaoTotal)))

                            GLInst = dtRecebimentomov.Rows(Contador)("Cupom") & Space(TamanhoEspaco) & strCartaoTotal

                            GLAtiv = EcfRelatorioImprime(GLInst)
                            If GLAtiv = False Then
                                MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                Return False
                            End If
                            AValor = AValor + CDbl(dtRecebimentomov.Rows(Contador)("Liquido"))

                        Next

                    End If
                    ' The Total line prints even when no cancelled coupon was found, showing the
                    ' zero sum.
                    strCartaoTotal = AValor
                    strCartaoTotal = FormataMoedaBrasil2CasasDecimais(strCartaoTotal)


                    TamanhoEspaco = (TamanhoLinha - (5 + Len(strCartaoTotal)))

                    GLInst = "Total" & Space(TamanhoEspaco) & strCartaoTotal

                    GLAtiv = EcfRelatorioImprime(GLInst)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                    mensagemVenda = ("--------------------------------------------")

                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                End If

                'Cupons Localizados
                mensagemVenda = ""
                If FechamentoImprimirCuponsRecebidos = "1" Then

                    mensagemVenda = Space((TamanhoLinha - Len("Cupons Recebidos")) / 2) + "Cupons Recebidos"

                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    mensagemVenda = ""
                    mensagemVenda = "Cupom  Mesa/Cartao                    Valor"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    dtRecebimentomov = Nothing

                    mensagemVenda = ""
                    AValor = 0
                    strCartaoTotal = ""

                    ' excluido=0 selects received receipts, printed as "cupom(mesa)".
                    ' ValorTotalMesa is used only in this section and starts at 0.
                    dtRecebimentomov = RealizaConecaoMysqlDinamicaDataTable("select cupom,numero_pedido,liquido,mesa from gw_recebimento_mov where numero_abertura='" + NumeroFechamentoSql + "' and idloja='" & Idloja & "' and excluido=0 order by cupom asc", 1, 30, True)
                    If dtRecebimentomov.Rows.Count > 0 Then
                        For Contador = 0 To dtRecebimentomov.Rows.Count - 1

                            strCartaoTotal = dtRecebimentomov.Rows(Contador)("Liquido")

                            strCartaoTotal = FormataMoedaBrasil2CasasDecimais(strCartaoTotal)


                            ' The left part is "cupom(mesa)", and its length is subtracted
                            ' including both parentheses, so the value still ends at TamanhoLinha.
                            TamanhoEspaco = (TamanhoLinha - (Len(dtRecebimentomov.Rows(Contador)("Cupom") & "(" & dtRecebimentomov.Rows(Contador)("Mesa") & ")") + Len(strCartaoTotal)))


                            GLInst = dtRecebimentomov.Rows(Contador)("Cupom") & "(" & dtRecebimentomov.Rows(Contador)("Mesa") & ")" & Space(TamanhoEspaco) & strCartaoTotal

                            GLAtiv = EcfRelatorioImprime(GLInst)
                            If GLAtiv = False Then
                                MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                Return False
                            End If
                            ValorTotalMesa = ValorTotalMesa + CDbl(dtRecebimentomov.Rows(Contador)("Liquido"))

                        Next
                    End If
                    ' The received total uses ValorTotalMesa, formatted and right-aligned after
                    ' the five-character label.
                    strCartaoTotal = ValorTotalMesa
                    strCartaoTotal = FormataMoedaBrasil2CasasDecimais(strCartaoTotal)
                    TamanhoEspaco = (TamanhoLinha - (5 + Len(strCartaoTotal)))

                    GLInst = "Total" & Space(TamanhoEspaco) & strCartaoTotal

                    GLAtiv = EcfRelatorioImprime(GLInst)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                    mensagemVenda = ("--------------------------------------------")

                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                    mensagemVenda = ""
                End If

                If ImprimirListagemProdutosTransferidos = "1" Then
                    mensagemVenda = mensagemVenda + Space((TamanhoLinha - Len("Total Transferido")) / 2) + "Total Transferido"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    mensagemVenda = ""

                    ' SUM without GROUP BY returns a single row, so the loop runs once. A NULL
                    ' qtd, as when no transfer exists, leaves both totals at 0.
                    dtNumeroTrasferencia = RealizaConecaoMysqlDinamicaDataTable("select sum(qtd) as qtd,sum(total) as total from gw_trans_mesas where numero_abertura='" + NumeroFechamentoSql + "' and idloja='" & Idloja & "'", 1, 30, True)
                    If dtNumeroTrasferencia.Rows.Count > 0 Then
                        For Contador = 0 To dtNumeroTrasferencia.Rows.Count - 1
                            If Not IsDBNull(dtNumeroTrasferencia.Rows(Contador)("Qtd")) Then

                                QtdTransferida = QtdTransferida + CDbl(dtNumeroTrasferencia.Rows(Contador)("Qtd"))

                                TotalTransferido = TotalTransferido + CDbl(dtNumeroTrasferencia.Rows(Contador)("total"))

                            End If
                        Next

                    End If

                    StrQuantidadeFormatado = QtdTransferida
                    strTotalVendaFormatado = TotalTransferido

                    StrQuantidadeFormatado = FormataMoedaBrasil3CasasDecimais(StrQuantidadeFormatado)
                    strTotalVendaFormatado = FormataMoedaBrasil2CasasDecimais(strTotalVendaFormatado)

                    ' The quantity is printed with three decimals and the value with two, each
                    ' after padding measured at twice its length.
                    mensagemVenda = "Qtd Total:" & Space(TamanhoLinha - 10 - Len(StrQuantidadeFormatado) * 2) & StrQuantidadeFormatado
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    mensagemVenda = "Valor Total:" & Space(TamanhoLinha - 12 - Len(strTotalVendaFormatado) * 2) & "<e>" & strTotalVendaFormatado & "</e>"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    mensagemVenda = ("--------------------------------------------")
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                End If

                mensagemVenda = ""
                If ImprimirListaProdutosFechamentoCaixa = "1" Then

                    mensagemVenda = Space((TamanhoLinha - Len("Produtos Vendidos")) / 2) + "Produtos Vendidos"

                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    mensagemVenda = "Obs:(Produtos vendidos sem servico)"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    mensagemVenda = "Descricao                     Qtd      Valor"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If


                    mensagemVenda = "--------------------------------------------"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    Dim dtProdutosVendidos As DataTable
                    dtProdutosVendidos = New DataTable
                    ' Products sold for the session, grouped by product code and ordered by summed
                    ' quantity descending. TotalVENDASSEMSERVICO and
                    ' TotalProdutosVendidosSemServico accumulate value and quantity over every row
                    ' with a non-NULL quantity.
                    dtProdutosVendidos = RealizaConecaoMysqlDinamicaDataTable("select descricao,sum(qtd) as qtd,sum(total_produto) as total from gw_produto_mov where numero_abertura='" & NumeroFechamentoSql & "' and idloja='" & Idloja & "' group by codigo_produto order by qtd desc", 1, 30, True)

                    If dtProdutosVendidos.Rows.Count > 0 Then
                        For Contador = 0 To dtProdutosVendidos.Rows.Count - 1
                            If Not IsDBNull(dtProdutosVendidos.Rows(Contador)("Qtd")) Then
                                TotalVENDASSEMSERVICO = TotalVENDASSEMSERVICO + CDbl(dtProdutosVendidos.Rows(Contador)("total"))
                                TotalProdutosVendidosSemServico = TotalProdutosVendidosSemServico + CDbl(dtProdutosVendidos.Rows(Contador)("Qtd"))

                                ' The row has three columns. The description is cut to 30
                                ' characters, followed by a gap of 31 minus its length plus 8
                                ' minus the quantity's length, so description, gap and quantity
                                ' span 39 characters. Then the value fills an 11-character field.
                                ' A 6-character value gets 5 spaces before it.
                                mensagemVenda = Mid(dtProdutosVendidos.Rows(Contador)("Descricao"), 1, 30) & Space(31 - Len(Mid(dtProdutosVendidos.Rows(Contador)("Descricao"), 1, 30)) + (8 - Len(dtProdutosVendidos.Rows(Contador)("Qtd")))) & dtProdutosVendidos.Rows(Contador)("Qtd") & Space(11 - Len(FormataMoedaBrasil2CasasDecimais(dtProdutosVendidos.Rows(Contador)("total")))) & FormataMoedaBrasil2CasasDecimais(dtProdutosVendidos.Rows(Contador)("total"))
                                GLAtiv = EcfRelatorioImprime(mensagemVenda)

                                If GLAtiv = False Then
                                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If

                            End If

                        Next
                    End If
                    strTVS = TotalVENDASSEMSERVICO
                    StrQtdTotal = TotalProdutosVendidosSemServico

                    mensagemVenda = "                         -------------------"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                    ' The value total is right-aligned to TamanhoLinha with its length counted
                    ' twice for the <e> tags.
                    mensagemVenda = Space(TamanhoLinha - Len(FormataMoedaBrasil2CasasDecimais(strTVS)) * 2) & "<e>" & FormataMoedaBrasil2CasasDecimais(strTVS) & "</e>"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If


                    mensagemVenda = ("--------------------------------------------")
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If


                    'Produtis vendidos por setor
                    strRegua = ""
                    mensagemVenda = Space((TamanhoLinha - Len("Produtos Vendidos Por Setor")) / 2) + "Produtos Vendidos Por Setor"

                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    mensagemVenda = "Obs:(Produtos vendidos sem servico)"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If


                    mensagemVenda = ""
                    ' The sector section reuses TotalGeralQTD and TotalGeralR. They are cleared
                    ' here because the cancelled-products section may already have added to them.
                    TotalGeralQTD = 0
                    TotalGeralR = 0


                    Dim dtnumeroSetorSetor As DataTable = Nothing
                    ' People counts come from gw_numeropessoas, keyed by numero_fechamento and
                    ' grouped by modulo. Only the CARTAO, MESA, BALCAO and DELIVERY modules are
                    ' kept, each in its own variable. Any other module name is ignored, and a
                    ' module with no rows keeps 0.
                    dtnumeroSetorSetor = RealizaConecaoMysqlDinamicaDataTable("select sum(qtd) as qtd,modulo from gw_numeropessoas where numero_fechamento='" & NumeroFechamentoSql & "' and idloja='" & Idloja & "' group by modulo", 1, 30, True)

                    If dtnumeroSetorSetor.Rows.Count > 0 Then

                        For Contador = 0 To dtnumeroSetorSetor.Rows.Count - 1
                            If Not IsDBNull(dtnumeroSetorSetor.Rows(Contador)("Qtd")) Then
                                If dtnumeroSetorSetor.Rows(Contador)("modulo") = "CARTAO" Then

                                    PessoasCartao = dtnumeroSetorSetor.Rows(Contador)("Qtd")
                                End If
                                If dtnumeroSetorSetor.Rows(Contador)("modulo") = "MESA" Then

                                    NUMEROPESSOASMESA = dtnumeroSetorSetor.Rows(Contador)("Qtd")
                                End If
                                If dtnumeroSetorSetor.Rows(Contador)("modulo") = "BALCAO" Then

                                    PessoasBalcao = dtnumeroSetorSetor.Rows(Contador)("Qtd")
                                End If
                                If dtnumeroSetorSetor.Rows(Contador)("modulo") = "DELIVERY" Then

                                    PessoasDelivery = dtnumeroSetorSetor.Rows(Contador)("Qtd")
                                End If

                            End If

                        Next
                    End If

                    dtnumeroSetorSetor = Nothing
                    ' Per-module product totals, one row per module in ascending module order.
                    ' strRegua holds the last module whose header printed, so a header appears
                    ' only when the module changes. With GROUP BY modulo every row is a new
                    ' module, so each row gets its own Setor header.
                    dtnumeroSetorSetor = RealizaConecaoMysqlDinamicaDataTable("select sum(qtd) as qtd,sum(total_produto) as total,sum(numero_pessoas) as numero_pessoas,modulo from gw_produto_mov where numero_abertura='" & NumeroFechamentoSql & "' and idloja='" & Idloja & "' group by modulo order by modulo asc", 1, 30, True)
                    If dtnumeroSetorSetor.Rows.Count > 0 Then
                        For Contador = 0 To dtnumeroSetorSetor.Rows.Count - 1
                            If Not IsDBNull(dtnumeroSetorSetor.Rows(Contador)("Qtd")) Then

                                If strRegua = "" Then
                                    strRegua = dtnumeroSetorSetor.Rows(Contador)("modulo")
                                    mensagemVenda = ("Setor: " & dtnumeroSetorSetor.Rows(Contador)("modulo"))

                                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                                    If GLAtiv = False Then
                                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                        Return False
                                    End If

                                Else
                                    If strRegua <> dtnumeroSetorSetor.Rows(Contador)("modulo") Then
                                        strRegua = dtnumeroSetorSetor.Rows(Contador)("modulo")
                                        mensagemVenda = ("Setor: " & dtnumeroSetorSetor.Rows(Contador)("modulo"))

                                        GLAtiv = EcfRelatorioImprime(mensagemVenda)
                                        If GLAtiv = False Then
                                            MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                            Return False
                                        End If

                                    End If

                                End If

                                ' For each module the quantity prints with three decimals and the
                                ' value with two, each right-aligned with doubled-width padding.
                                StrQuantidadeFormatado = FormataMoedaBrasil3CasasDecimais(dtnumeroSetorSetor.Rows(Contador)("Qtd"))

                                strTotalVendaFormatado = FormataMoedaBrasil2CasasDecimais(dtnumeroSetorSetor.Rows(Contador)("total"))

                                mensagemVenda = "Qtd:" & Space(TamanhoLinha - 4 - Len(StrQuantidadeFormatado) * 2) & "<e>" & StrQuantidadeFormatado & "</e>"
                                GLAtiv = EcfRelatorioImprime(mensagemVenda)
                                If GLAtiv = False Then
                                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If


                                mensagemVenda = "Valor:" & Space(TamanhoLinha - 6 - Len(strTotalVendaFormatado) * 2) & "<e>" & strTotalVendaFormatado & "</e>"
                                GLAtiv = EcfRelatorioImprime(mensagemVenda)
                                If GLAtiv = False Then
                                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If

                                ' For the four known modules the text is replaced by that module's
                                ' people count before the N.Pessoas line is built.
                                If dtnumeroSetorSetor.Rows(Contador)("modulo") = "CARTAO" Then


                                    strTotalVendaFormatado = PessoasCartao
                                End If

                                If dtnumeroSetorSetor.Rows(Contador)("modulo") = "MESA" Then


                                    strTotalVendaFormatado = NUMEROPESSOASMESA

                                End If
                                If dtnumeroSetorSetor.Rows(Contador)("modulo") = "BALCAO" Then


                                    strTotalVendaFormatado = PessoasBalcao

                                End If
                                If dtnumeroSetorSetor.Rows(Contador)("modulo") = "DELIVERY" Then


                                    strTotalVendaFormatado = PessoasDelivery

                                End If
                                ' The people line ends with vbCrLf, which leaves a blank line
                                ' before the short rule that closes each module block.
                                mensagemVenda = "N.Pessoas:" & Space(TamanhoLinha - 10 - Len(strTotalVendaFormatado) * 2) & "<e>" & strTotalVendaFormatado & "</e>" + vbCrLf
                                GLAtiv = EcfRelatorioImprime(mensagemVenda)
                                If GLAtiv = False Then
                                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If
                                ' The quantity and value of each module with a non-NULL quantity
                                ' add to the totals printed after the loop.
                                TotalGeralQTD = TotalGeralQTD + CDbl(dtnumeroSetorSetor.Rows(Contador)("Qtd"))
                                TotalGeralR = TotalGeralR + CDbl(dtnumeroSetorSetor.Rows(Contador)("total"))
                                mensagemVenda = "                         -------------------"
                                GLAtiv = EcfRelatorioImprime(mensagemVenda)
                                If GLAtiv = False Then
                                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If

                                mensagemVenda = ("")

                            End If


                        Next
                    End If


                    StrQuantidadeFormatado = TotalGeralQTD
                    strTotalVendaFormatado = TotalGeralR

                    StrQuantidadeFormatado = FormataMoedaBrasil3CasasDecimais(StrQuantidadeFormatado)
                    strTotalVendaFormatado = FormataMoedaBrasil2CasasDecimais(strTotalVendaFormatado)
                    ' After the loop only the value total prints, followed by total people and the
                    ' average per person.
                    mensagemVenda = "Valor Total:" & Space(TamanhoLinha - 12 - Len(strTotalVendaFormatado) * 2) & "<e>" & strTotalVendaFormatado & "</e>"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If


                    ' Total people is the sum of the four module counts. The Double is assigned to
                    ' a string, so 12 people prints as "12".
                    strTotalVendaFormatado = PessoasBalcao + PessoasDelivery + NUMEROPESSOASMESA + PessoasCartao

                    mensagemVenda = "Total Pessoas:" & Space(TamanhoLinha - 14 - Len(strTotalVendaFormatado) * 2) & "<e>" & strTotalVendaFormatado & "</e>"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                    ' The Couvert Medio figure is total value divided by total people. It is 0
                    ' when either one is not positive, which also keeps the division from running
                    ' with zero people. A total of 1200 over 40 people prints 30 with two
                    ' decimals.
                    If TotalGeralR > 0 Then
                        If (PessoasBalcao + PessoasDelivery + NUMEROPESSOASMESA + PessoasCartao) > 0 Then
                            strTotalVendaFormatado = TotalGeralR / (PessoasBalcao + PessoasDelivery + NUMEROPESSOASMESA + PessoasCartao)
                        Else
                            strTotalVendaFormatado = "0"
                        End If
                    Else
                        strTotalVendaFormatado = "0"

                    End If

                    strTotalVendaFormatado = FormataMoedaBrasil2CasasDecimais(strTotalVendaFormatado)
                    mensagemVenda = "Couvert Medio:" & Space(TamanhoLinha - 14 - Len(strTotalVendaFormatado) * 2) & "<e>" & strTotalVendaFormatado & "</e>"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    mensagemVenda = ("--------------------------------------------")
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    mensagemVenda = ""
                End If
                ' Repique is recomputed here without the cheque filter, so this line sums all
                ' non-excluded rows whatever their cheque code. With 20 under code 0 and 10 under
                ' code 1, the earlier Repique Manual line showed 20 while this one shows 30.
                TotalRepique = 0

                dtRepique = Nothing
                dtRepique = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor from gw_controle_repique where numero_abertura='" & NumeroFechamentoSql & "' and excluido=0 and idloja='" & Idloja & "'", 1, 30, True)

                If dtRepique.Rows.Count > 0 Then

                    If Not IsDBNull(dtRepique.Rows(0)("Valor")) Then
                        TotalRepique = dtRepique.Rows(0)("Valor")
                    End If
                End If
                StrValorFormatado = TotalRepique
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                TamanhoEspaco = (TamanhoLinha - (8 + Len(StrValorFormatado)))
                GLInst = "Repique:" & Space(TamanhoEspaco) & StrValorFormatado

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                ' Desconto, Servico/Taxa, Cortesia and Pendura reuse the sums read from
                ' gw_recebimento_mov for the reconciliation. Each label's length is subtracted as
                ' a literal, for example 9 for "Desconto:".
                StrValorFormatado = TotalDesconto
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                TamanhoEspaco = (TamanhoLinha - (9 + Len(StrValorFormatado)))
                GLInst = "Desconto:" & Space(TamanhoEspaco) & StrValorFormatado

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                StrValorFormatado = TotalServvico
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                TamanhoEspaco = (TamanhoLinha - (13 + Len(StrValorFormatado)))
                GLInst = "Servico/Taxa:" & Space(TamanhoEspaco) & StrValorFormatado

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                StrValorFormatado = TotalCortesia
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                TamanhoEspaco = (TamanhoLinha - (9 + Len(StrValorFormatado)))
                GLInst = "Cortesia:" & Space(TamanhoEspaco) & StrValorFormatado
                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                StrValorFormatado = TotalPendura
                StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                TamanhoEspaco = (TamanhoLinha - (8 + Len(StrValorFormatado)))
                GLInst = "Pendura:" & Space(TamanhoEspaco) & StrValorFormatado

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If


                GLInst = ("------------------------------------------------")

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                ' The detailed service breakdown follows the summary lines and uses a source
                ' chosen by ComissionamentoPorSetor.
                GLInst = "Serviço Detalhado"
                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                Dim dtServicoCobrados As DataTable

                ' With "0", servico is summed per attendant from gw_produto_mov. Any other value
                ' sums gw_comissao_realizadas per description. Both queries alias their columns to
                ' servico and nome_entregador, so the loop reads them the same way.
                If ComissionamentoPorSetor = "0" Then
                    Sql = "select sum(servico) as servico,nome_atendente as nome_entregador from gw_produto_mov where excluido=0 and numero_abertura='" + NumeroFechamentoSql + "' and idloja='" & Idloja & "' group by nome_entregador"
                Else
                    Sql = "select sum(valor) as servico,descricao as nome_entregador from gw_comissao_realizadas where numero_abertura='" + NumeroFechamentoSql + "' and idloja='" & Idloja & "' and excluido=0 group by descricao"

                End If

                dtServicoCobrados = Nothing
                dtServicoCobrados = RealizaConecaoMysqlDinamicaDataTable(Sql, 1, 30, True)
                If dtServicoCobrados.Rows.Count > 0 Then
                    For Contador = 0 To dtServicoCobrados.Rows.Count - 1
                        ' A NULL sum is treated as 0, and only positive amounts print and add to
                        ' totalserviconaogarcom. The Total Servico line prints whenever the query
                        ' returned rows, even if every amount was zero.
                        If Not IsDBNull(dtServicoCobrados.Rows(Contador)("Servico")) Then
                            StrValorFormatado = dtServicoCobrados.Rows(Contador)("Servico")
                        Else
                            StrValorFormatado = 0
                        End If
                        If StrValorFormatado > 0 Then
                            StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)
                            ' The name is cut to 28 characters and the formatted amount is
                            ' right-aligned to TamanhoLinha.
                            TamanhoEspaco = (TamanhoLinha - (Len(Mid(dtServicoCobrados.Rows(Contador)("nome_entregador"), 1, 28)) + (Len(StrValorFormatado))))

                            GLInst = Mid(dtServicoCobrados.Rows(Contador)("nome_entregador"), 1, 28) & Space(TamanhoEspaco) & StrValorFormatado

                            GLAtiv = EcfRelatorioImprime(GLInst)
                            If GLAtiv = False Then
                                MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                Return False
                            End If
                            totalserviconaogarcom = totalserviconaogarcom + CDbl(dtServicoCobrados.Rows(Contador)("Servico"))

                        End If

                    Next
                    StrValorFormatado = totalserviconaogarcom
                    StrValorFormatado = FormataMoedaBrasil2CasasDecimais(StrValorFormatado)


                    TamanhoEspaco = TamanhoLinha - (13 + Len(StrValorFormatado))
                    GLInst = "Total Servico" & Space(TamanhoEspaco) & StrValorFormatado

                    GLAtiv = EcfRelatorioImprime(GLInst)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                End If
                GLInst = "------------------------------------------------"
                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                totalPagamentoEfetuado = 0
                totalRetiradaEfetuada = 0

                GLInst = ""
                ' Payments and withdrawals are listed in detail after the service breakdown, each
                ' under a centered title.
                GLInst = Space((TamanhoLinha - Len("PAGAMENTOS EFETUADOS")) / 2) + "PAGAMENTOS EFETUADOS"

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                dtpagamento = Nothing
                GLInst = ""
                ' Each payment becomes one line of a single multi-line string: the description cut
                ' to 30 characters and the formatted value ending at TamanhoLinha. The total line
                ' and a rule are appended, and the whole list goes to the printer in one call.
                dtpagamento = RealizaConecaoMysqlDinamicaDataTable("select descricao,valor from gw_pagamento_caixa where excluido=0 and numero_abertura='" & NumeroFechamentoSql & "' and setor='PAGAMENTO' and idloja='" & Idloja & "'", 1, 30, True)
                If dtpagamento.Rows.Count > 0 Then
                    For Contador = 0 To dtpagamento.Rows.Count - 1
                        StrValorFormatado = dtpagamento.Rows(Contador)("Valor")
                        GLInst = GLInst + Mid(dtpagamento.Rows(Contador)("Descricao"), 1, 30) & Space(TamanhoLinha - Len(Mid(dtpagamento.Rows(Contador)("Descricao"), 1, 30)) - Len(FormataMoedaBrasil2CasasDecimais(StrValorFormatado))) & FormataMoedaBrasil2CasasDecimais(StrValorFormatado) & vbCrLf
                        totalPagamentoEfetuado = totalPagamentoEfetuado + CDbl(dtpagamento.Rows(Contador)("Valor"))

                    Next
                End If
                ' The total is the sum of the listed rows and uses the same right alignment as the
                ' rows.
                StrValorFormatado = totalPagamentoEfetuado

                GLInst = GLInst + Mid("Total Pagamento:", 1, 30) & Space(TamanhoLinha - Len(Mid("Total Pagamento:", 1, 30)) - Len(FormataMoedaBrasil2CasasDecimais(StrValorFormatado))) & FormataMoedaBrasil2CasasDecimais(StrValorFormatado) & vbCrLf

                GLInst = GLInst + "--------------------------------------------" & vbCrLf
                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                GLInst = ""
                GLInst = ""
                totalRetiradaEfetuada = 0
                GLInst = Space((TamanhoLinha - Len("RETIRADAS EFETUADAS")) / 2) + "RETIRADAS EFETUADAS"

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                GLInst = ""
                dtpagamento = Nothing
                ' Withdrawals use the same layout, with totalRetiradaEfetuada cleared just before.
                ' With no rows, only the zero total and the rule print.
                dtpagamento = RealizaConecaoMysqlDinamicaDataTable("select descricao,valor from gw_pagamento_caixa where excluido=0 and numero_abertura='" & NumeroFechamentoSql & "' and setor='RETIRADA' and idloja='" & Idloja & "'", 1, 30, True)
                If dtpagamento.Rows.Count > 0 Then
                    For Contador = 0 To dtpagamento.Rows.Count - 1
                        StrValorFormatado = dtpagamento.Rows(Contador)("Valor")
                        GLInst = GLInst & Mid(dtpagamento.Rows(Contador)("Descricao"), 1, 30) & Space(TamanhoLinha - Len(Mid(dtpagamento.Rows(Contador)("Descricao"), 1, 30)) - _
                                     Len(FormataMoedaBrasil2CasasDecimais(StrValorFormatado))) & FormataMoedaBrasil2CasasDecimais(StrValorFormatado) & vbCrLf


                        totalRetiradaEfetuada = totalRetiradaEfetuada + CDbl(dtpagamento.Rows(Contador)("Valor"))

                    Next
                End If

                StrValorFormatado = totalRetiradaEfetuada
                GLInst = GLInst & Mid("Total Retirada:", 1, 30) & Space(TamanhoLinha - Len(Mid("Total Retirada:", 1, 30)) - _
                                     Len(FormataMoedaBrasil2CasasDecimais(StrValorFormatado))) & FormataMoedaBrasil2CasasDecimais(StrValorFormatado) & vbCrLf

                GLInst = GLInst & "--------------------------------------------" & vbCrLf
                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                GLInst = ""
                mensagemVenda = ""

                ' This switch is compared with True, while the other section switches are compared
                ' with "1". A failure printing this section header returns False without the
                ' message box the other lines show, and the Finally still closes the report.
                If ImprimirAltercaoQtdProduto = True Then
                    GLInst = Space((TamanhoLinha - Len("ALTERAÇÃO DE QTD PRODUTO")) / 2) + "ALTERAÇÃO DE QTD PRODUTO"

                    GLAtiv = EcfRelatorioImprime(GLInst)
                    If GLAtiv = False Then

                        Return False
                    End If
                    ' The column header is not printed on its own. It starts GLInst and goes out
                    ' together with the first change record, and GLInst is cleared after each
                    ' record. With no rows, neither the header nor any record prints.
                    GLInst = "Produto                     Qtd.Ant   Qtd.Alt" & vbCrLf
                    dtProdutos = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto_alteracao where numero_fechamento='" & NumeroFechamentoSql & "' order by id asc", 1, 30, True)

                    For Contador = 0 To dtProdutos.Rows.Count - 1

                        ' Each record is a block. The product name is cut to 27 characters and
                        ' padded to 28. The previous quantity is cut to 6 characters and
                        ' right-aligned in 7, and the changed quantity is cut to 9 and
                        ' right-aligned in 10. Then come the Mesa and Nº Pedido values, the date
                        ' and time, and a rule.
                        GLInst = GLInst & Mid(dtProdutos.Rows(Contador)("descricao"), 1, 27) & Space(28 - Len(Mid(dtProdutos.Rows(Contador)("descricao"), 1, 27))) & Space(7 - (Len(Mid(FormataMoedaBrasil3CasasDecimais(dtProdutos.Rows(Contador)("qtd_anterior")), 1, 6)))) & Mid(FormataMoedaBrasil3CasasDecimais(dtProdutos.Rows(Contador)("qtd_anterior")), 1, 6) & Space(10 - (Len(Mid(FormataMoedaBrasil3CasasDecimais(dtProdutos.Rows(Contador)("qtd_alterada")), 1, 9)))) & Mid(FormataMoedaBrasil3CasasDecimais(dtProdutos.Rows(Contador)("qtd_alterada")), 1, 9) & vbCrLf & "Mesa: " & dtProdutos.Rows(Contador)("mesa") & " Nº Pedido: " & dtProdutos.Rows(Contador)("numero_pedido") & vbCrLf & "Data: " & dtProdutos.Rows(Contador)("datahora") & vbCrLf & "--------------------------------------------" & vbCrLf

                        GLAtiv = EcfRelatorioImprime(GLInst)
                        If GLAtiv = False Then
                            MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                        GLInst = ""
                    Next
                End If
                ' This section reports pending tables and deliveries for the whole store at print
                ' time, not only this session.
                GLInst = Space((TamanhoLinha - Len("MOVIMENTO PENDENTE")) / 2) + "MOVIMENTO PENDENTE"

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If


                GLInst = "--------------------------------------------"
                GLAtiv = EcfRelatorioImprime(GLInst)

                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                GLInst = ""
                dtMesa = Nothing
                ' The tables are read by Idloja alone, with no session number: rows with
                ' excluido=0, baixa=0 and finalizado=1, grouped by mesa. Each group with a
                ' non-NULL total counts as one table and adds its total.
                dtMesa = RealizaConecaoMysqlDinamicaDataTable("select mesa,sum(total) as total from gw_mov_mesas where excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' group by mesa", 1, 30, True)
                If dtMesa.Rows.Count > 0 Then

                    For Contador = 0 To dtMesa.Rows.Count - 1


                        If Not IsDBNull(dtMesa.Rows(Contador)("total")) Then
                            QtdMesaTmp = QtdMesaTmp + 1
                            totalMovPendente = totalMovPendente + CDbl(dtMesa.Rows(Contador)("total"))

                        End If


                    Next


                End If
                ' The table count and value seed the grand totals. The counters are then cleared
                ' and reused for deliveries.
                QtdMovTotalGeral = QtdMesaTmp
                vlrTotalGeral = totalMovPendente

                ' The counts are Doubles assigned to strings, so 3 tables print as "3".
                StrQuantidadeFormatado = QtdMesaTmp
                strTotalVendaFormatado = totalMovPendente
                strTotalVendaFormatado = FormataMoedaBrasil2CasasDecimais(strTotalVendaFormatado)

                GLInst = Space((TamanhoLinha - Len("Mesa(s) Cartao Pendente(s)")) / 2) + "Mesa(s) Cartao Pendente(s)"
                GLAtiv = EcfRelatorioImprime(GLInst)

                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If


                GLInst = "Qtd Total:" & Space(TamanhoLinha - 10 - Len(StrQuantidadeFormatado) * 2) & "<e>" & StrQuantidadeFormatado & "</e>"
                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If


                GLInst = "Valor Total:" & Space(TamanhoLinha - 12 - Len(strTotalVendaFormatado) * 2) & "<e>" & strTotalVendaFormatado & "</e>"
                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                GLInst = ""
                QtdMesaTmp = 0
                totalMovPendente = 0
                'Delivery pendente pendente
                GLInst = Space((TamanhoLinha - Len("Delivery Pendente")) / 2) + "Delivery Pendente"
                GLAtiv = EcfRelatorioImprime(GLInst)

                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                dtNumeroDelivery = Nothing
                ' Pending deliveries come from gw_pedidodelivery_local with excluido=0, also for
                ' the store as a whole, one group per order number. Each group counts once and
                ' adds its product total.
                dtNumeroDelivery = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido,sum(total_produto) as total from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' group by numero_pedido", 1, 30, True)
                If dtNumeroDelivery.Rows.Count > 0 Then

                    For Contador = 0 To dtNumeroDelivery.Rows.Count - 1


                        If Not IsDBNull(dtNumeroDelivery.Rows(Contador)("total")) Then
                            QtdMesaTmp = QtdMesaTmp + 1
                            totalMovPendente = totalMovPendente + CDbl(dtNumeroDelivery.Rows(Contador)("total"))

                        End If


                    Next


                End If

                StrQuantidadeFormatado = QtdMesaTmp
                strTotalVendaFormatado = totalMovPendente
                strTotalVendaFormatado = FormataMoedaBrasil2CasasDecimais(strTotalVendaFormatado)

                GLInst = "Qtd Total:" & Space(TamanhoLinha - 10 - Len(StrQuantidadeFormatado) * 2) & "<e>" & StrQuantidadeFormatado & "</e>"


                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                ' The delivery value line uses a fixed two-space gap after its label instead of
                ' right alignment.
                GLInst = "Valor Total:  " + "<e>" & strTotalVendaFormatado & "</e>"
                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                GLInst = "                               -------------"

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                GLInst = ""

                ' The grand figures add deliveries to tables. Three tables worth 150 and two
                ' deliveries worth 80 print 5 and 230.
                QtdMovTotalGeral = QtdMovTotalGeral + QtdMesaTmp
                vlrTotalGeral = vlrTotalGeral + totalMovPendente


                StrQuantidadeFormatado = QtdMovTotalGeral
                strTotalVendaFormatado = vlrTotalGeral
                strTotalVendaFormatado = FormataMoedaBrasil2CasasDecimais(strTotalVendaFormatado)
                ' Qtd Geral and Valor Geral print the value in <e> tags right after the label,
                ' with no padding.
                GLInst = "Qtd Geral: " + "<e>" & StrQuantidadeFormatado & "</e>"


                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                GLInst = "Valor Geral: " + "<e>" & strTotalVendaFormatado & "</e>"

                GLAtiv = EcfRelatorioImprime(GLInst)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                'Ticket Sequencia
                mensagemVenda = ""
                ' Ticket1a1Balcao switches on the ticket occurrence section, which covers tickets
                ' with excluido=1 in this session.
                If Ticket1a1Balcao = "1" Then
                    Dim TotalExcluidos As String
                    TotalExcluidos = ""

                    GLInst = "------------------------------------------------"
                    GLAtiv = EcfRelatorioImprime(GLInst)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    GLInst = Space((TamanhoLinha - Len("Ocorrências de Tickets")) / 2) + "Ocorrências de Tickets"

                    GLAtiv = EcfRelatorioImprime(GLInst)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    GLInst = "------------------------------------------------"

                    GLAtiv = EcfRelatorioImprime(GLInst)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                    GLInst = "Produto---------------------------------Impressao"

                    GLAtiv = EcfRelatorioImprime(GLInst)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If


                    dtProdutos = Nothing
                    Dim dtNumeroTicketExcluidos As New DataTable
                    dtNumeroTicketExcluidos = RealizaConecaoMysqlDinamicaDataTable("select * from gw_controleticket where excluido=1 and numero_abertura='" & NumeroFechamentoSql & "' and idloja='" & Idloja & "'", 1, 30, True)

                    If dtNumeroTicketExcluidos.Rows.Count > 0 Then
                        ' Total is the number of matching ticket rows. The detail query then
                        ' groups those rows by product code and occurrence.
                        TotalExcluidos = dtNumeroTicketExcluidos.Rows.Count
                        ' The row count is assigned to a string, and its length is counted twice
                        ' to set the padding.
                        mensagemVenda = "Total:" & Space(TamanhoLinha - 6 - Len(TotalExcluidos) * 2) & TotalExcluidos
                        GLAtiv = EcfRelatorioImprime(mensagemVenda)
                        If GLAtiv = False Then
                            MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                        dtProdutos = RealizaConecaoMysqlDinamicaDataTable("select count(codigo_produto) as qtd,descricao,ocorrencia from gw_controleticket where excluido=1 and numero_abertura='" & NumeroFechamentoSql & "' and idloja='" & Idloja & "' group by codigo_produto,ocorrencia order by descricao asc", 1, 30, True)
                        If dtProdutos.Rows.Count > 0 Then
                            For Contador = 0 To dtProdutos.Rows.Count - 1
                                ' Only the exact occurrence text "IMPRESSÃO OK" prints OK, and any
                                ' other occurrence text prints ERROR. The line is the description
                                ' cut to 30 characters, a space, the count, then 38 minus the
                                ' description length in spaces.
                                If dtProdutos.Rows(Contador)("ocorrencia") = "IMPRESSÃO OK" Then
                                    GLInst = Mid(dtProdutos.Rows(Contador)("Descricao"), 1, 30) & " " & dtProdutos.Rows(Contador)("Qtd") & Space(38 - (Len(Mid(dtProdutos.Rows(Contador)("Descricao"), 1, 30)))) & "OK"
                                Else
                                    GLInst = Mid(dtProdutos.Rows(Contador)("Descricao"), 1, 30) & " " & dtProdutos.Rows(Contador)("Qtd") & Space(38 - (Len(Mid(dtProdutos.Rows(Contador)("Descricao"), 1, 30)))) & "ERROR"

                                End If
                                GLAtiv = EcfRelatorioImprime(GLInst)
                                If GLAtiv = False Then
                                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If

                            Next

                        End If

                    Else
                        ' With no excluded tickets, a zero total still prints.
                        mensagemVenda = "Total:" & Space(TamanhoLinha - 6 - Len("0") * 2) & "0"
                        GLAtiv = EcfRelatorioImprime(mensagemVenda)
                        If GLAtiv = False Then
                            MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If

                    End If

                End If

                'CONTROLEPOSWIFI
                If ControlePosWifi = "1" Then


                    mensagemVenda = ""

                    ' The POS section prints reprinted tickets and then excluded tickets, each
                    ' with its own totals.
                    mensagemVenda = ("------------------------------------------------")
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                    mensagemVenda = "TICKETS REIMPRESSOS POS"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    mensagemVenda = ("------------------------------------------------")
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                    Dim dtCartaopossimpresso As DataTable
                    dtCartaopossimpresso = Nothing
                    ' The POS queries filter by the module-level NumeroFechamentoCaixa, not by the
                    ' number passed in. Reprints are counted per product code and ordered by that
                    ' count. Each line right-aligns the count, and the totals add the counts and
                    ' the summed values.
                    dtCartaopossimpresso = RealizaConecaoMysqlDinamicaDataTable("select descricao_produto,count(codigo_produto) as qtd,sum(valor) as valor from gw_posreimpressao where numero_fechamento='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "' group by codigo_produto order by qtd desc", 1, 30, True)
                    If dtCartaopossimpresso.Rows.Count > 0 Then
                        For Contador = 0 To dtCartaopossimpresso.Rows.Count - 1
                            If Not IsDBNull(dtCartaopossimpresso.Rows(Contador)("qtd")) Then
                                mensagemVenda = (Mid(dtCartaopossimpresso.Rows(Contador)("descricao_produto"), 1, 40)) & Space(TamanhoLinha - (Len(Mid(dtCartaopossimpresso.Rows(Contador)("descricao_produto"), 1, 40)) + Len(dtCartaopossimpresso.Rows(Contador)("Qtd")))) & dtCartaopossimpresso.Rows(Contador)("Qtd")
                                GLAtiv = EcfRelatorioImprime(mensagemVenda)
                                If GLAtiv = False Then
                                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If
                                TotalTicketPOSQtd = TotalTicketPOSQtd + CDbl(dtCartaopossimpresso.Rows(Contador)("Qtd"))
                                TotalTicketPOSValor = TotalTicketPOSValor + CDbl(dtCartaopossimpresso.Rows(Contador)("Valor"))

                            End If
                        Next

                    End If
                    StrFormatada = TotalTicketPOSValor
                    StrFormatada = TotalTicketPOSQtd
                    ' QTD TOTAL prints the raw Double as text with no formatting, while VALOR
                    ' TOTAL goes through FormataMoedaBrasil2CasasDecimais.
                    mensagemVenda = "QTD TOTAL" & Space(TamanhoLinha - (9 + Len(StrFormatada))) & StrFormatada
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                    StrFormatada = TotalTicketPOSValor
                    StrFormatada = FormataMoedaBrasil2CasasDecimais(StrFormatada)
                    mensagemVenda = "VALOR TOTAL" & Space(TamanhoLinha - (11 + Len(StrFormatada))) & StrFormatada
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    mensagemVenda = ("------------------------------------------------")
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    ' The totals are cleared so the excluded-ticket part starts from zero.
                    TotalTicketPOSQtd = 0
                    TotalTicketPOSValor = 0

                    ''Agora as Excluidas
                    mensagemVenda = ("------------------------------------------------")
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                    mensagemVenda = "TICKETS EXCLUIDOS POS"
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                    mensagemVenda = ("------------------------------------------------")
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    dtCartaopossimpresso = Nothing
                    ' Excluded and finished POS sales are aggregated into a single row with no
                    ' GROUP BY, so at most one line prints. With no matching sales the summed qtd
                    ' is NULL and the line is skipped, which leaves both totals at 0.
                    dtCartaopossimpresso = RealizaConecaoMysqlDinamicaDataTable("select nome_produto,sum(qtd) as qtd,sum(liquido) as liquido from gw_posvenda where excluido=1 and finalizado=1 and numero_fechamento='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)
                    If dtCartaopossimpresso.Rows.Count > 0 Then
                        For Contador = 0 To dtCartaopossimpresso.Rows.Count - 1
                            If Not IsDBNull(dtCartaopossimpresso.Rows(Contador)("qtd")) Then
                                mensagemVenda = (Mid(dtCartaopossimpresso.Rows(Contador)("nome_produto"), 1, 40)) & Space(TamanhoLinha - (Len(Mid(dtCartaopossimpresso.Rows(Contador)("nome_produto"), 1, 40)) + Len(dtCartaopossimpresso.Rows(Contador)("Qtd")))) & dtCartaopossimpresso.Rows(Contador)("Qtd")
                                GLAtiv = EcfRelatorioImprime(mensagemVenda)
                                If GLAtiv = False Then
                                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If
                                TotalTicketPOSQtd = TotalTicketPOSQtd + CDbl(dtCartaopossimpresso.Rows(Contador)("Qtd"))
                                TotalTicketPOSValor = TotalTicketPOSValor + CDbl(dtCartaopossimpresso.Rows(Contador)("Liquido"))

                            End If
                        Next

                    End If
                    StrFormatada = TotalTicketPOSQtd
                    mensagemVenda = "QTD TOTAL" & Space(TamanhoLinha - (9 + Len(StrFormatada))) & StrFormatada
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                    StrFormatada = TotalTicketPOSValor
                    StrFormatada = FormataMoedaBrasil2CasasDecimais(StrFormatada)
                    mensagemVenda = "VALOR TOTAL" & Space(TamanhoLinha - (11 + Len(StrFormatada))) & StrFormatada
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    mensagemVenda = ("------------------------------------------------")
                    GLAtiv = EcfRelatorioImprime(mensagemVenda)
                    If GLAtiv = False Then
                        MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If

                End If
                ' The totals are cleared again so the losses section starts from zero whether or
                ' not the POS section ran, because the losses reuse these same two accumulators.
                TotalTicketPOSQtd = 0
                TotalTicketPOSValor = 0


                mensagemVenda = "------------------------------------------------"
                GLAtiv = EcfRelatorioImprime(mensagemVenda)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                ' The padding for this title subtracts twice its 18 characters, so at width 40 it
                ' starts after 4 spaces.
                mensagemVenda = Space(TamanhoLinha - Len("PERDAS DE PRODUTOS") * 2) & "PERDAS DE PRODUTOS"
                GLAtiv = EcfRelatorioImprime(mensagemVenda)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                mensagemVenda = "------------------------------------------------"
                GLAtiv = EcfRelatorioImprime(mensagemVenda)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                dtProdutosVendidosPerdidos = Nothing
                ' Losses are read for numero_operacao equal to NumeroFechamentoCaixa with
                ' setor_operacao CAIXA, grouped by product code. The quantity sums
                ' qtdinformada_fator_venda, and each row's value is preco_venda times that
                ' quantity, so 2 units at 7.5 add 15.
                dtProdutosVendidosPerdidos = RealizaConecaoMysqlDinamicaDataTable("select descricao,sum(qtdinformada_fator_venda) as qtd,preco_venda from gw_estoque_perdas where numero_operacao='" & NumeroFechamentoCaixa & "' and setor_operacao='CAIXA' and idloja='" & Idloja & "' group by codigo_produto order by qtd desc", 1, 30, True)
                If dtProdutosVendidosPerdidos.Rows.Count > 0 Then

                    For Contador = 0 To dtProdutosVendidosPerdidos.Rows.Count - 1

                        ' Each loss line is the description cut to 40 characters, with the
                        ' quantity right-aligned to TamanhoLinha.
                        mensagemVenda = Mid(dtProdutosVendidosPerdidos.Rows(Contador)("Descricao"), 1, 40) & Space(TamanhoLinha - (Len(Mid(dtProdutosVendidosPerdidos.Rows(Contador)("Descricao"), 1, 40)) + Len(dtProdutosVendidosPerdidos.Rows(Contador)("Qtd")))) & dtProdutosVendidosPerdidos.Rows(Contador)("Qtd")
                        GLAtiv = EcfRelatorioImprime(mensagemVenda)
                        If GLAtiv = False Then
                            MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If

                        TotalTicketPOSQtd = TotalTicketPOSQtd + CDbl(dtProdutosVendidosPerdidos.Rows(Contador)("Qtd"))
                        TotalTicketPOSValor = TotalTicketPOSValor + (CDbl(dtProdutosVendidosPerdidos.Rows(Contador)("preco_venda")) * CDbl(dtProdutosVendidosPerdidos.Rows(Contador)("Qtd")))
                    Next
                End If
                ' The quantity total prints unformatted and the value total with two decimals, as
                ' in the POS sections.
                StrFormatada = TotalTicketPOSQtd
                mensagemVenda = "QTD TOTAL" & Space(TamanhoLinha - (9 + Len(StrFormatada))) & StrFormatada
                GLAtiv = EcfRelatorioImprime(mensagemVenda)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                StrFormatada = TotalTicketPOSValor
                StrFormatada = FormataMoedaBrasil2CasasDecimais(StrFormatada)
                mensagemVenda = "VALOR TOTAL" & Space(TamanhoLinha - (11 + Len(StrFormatada))) & StrFormatada
                GLAtiv = EcfRelatorioImprime(mensagemVenda)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                mensagemVenda = "------------------------------------------------"
                GLAtiv = EcfRelatorioImprime(mensagemVenda)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                ' The footer rule ends with the version text held in NomeVersaoGw.
                mensagemVenda = "-------------------------------------ver:" + NomeVersaoGw
                GLAtiv = EcfRelatorioImprime(mensagemVenda)
                If GLAtiv = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If


                mensagemVenda = ""
                ' RelatorioAberto is cleared before the explicit close, so the Finally does not
                ' close the report a second time whether this close succeeds or fails.
                RelatorioAberto = False
                RelatorioFechado = EcfRelatorioFecha()
                If RelatorioFechado = False Then
                    MsgBox("Ocorreu um erro na impressão do fechamento segue o retorno:" + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                ' The paper is cut only when CorteManualEcf is set, and only after the report has
                ' closed.
                If CorteManualEcf Then
                    EcfBase.CortaPapel(False)
                End If

                Return True
            End If
            ' Reached only when no gw_abertura_caixa row matched the closing number. The open
            ' report is closed by the Finally.
            Return False
        Catch ex As Exception
            ' Any exception, including a negative count given to Space or a failed conversion of a
            ' database value, is logged through GravaErroGeral with the Err number and description
            ' and becomes False.
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        Finally
            ' Runs on every exit. It closes the report only if the report opened and was not
            ' already closed by the normal path, and it ignores the result of the close.
            If RelatorioAberto = True Then
                EcfRelatorioFecha()
            End If
        End Try
    End Function


End Module
