' Records sales side effects in MySQL and drives a few local devices: manual tip entries with a
' matching fiscal-printer supply, production print requests, the reset of manual discounts and
' surcharges on open order lines, and the cancellation of open sales and of the last receipt. It
' also includes an on-screen keypad helper for text fields. Every query is built as concatenated
' SQL and run through RealizaConecaoMysqlDinamicaDataTable. Shared module state (Idloja,
' NumeroCaixa, ModuloVendaGeral, CodigoUsuarioAbertura) decides the store, the cashier and which
' table is used: gw_balcao_temp for BALCAO, gw_mov_mesas for CARTAO and MESA.
' DescontoAcrescimoVenda sets ModuloVendaGeral and NumeroPedidoBaseGeral, which the print and
' cancel routines later read. Each routine catches exceptions, logs Err.Number and Err.Description
' through GravaErroGeral, and the functions return False on that path.
Imports System.Runtime.InteropServices
Imports MySql.Data.MySqlClient
Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Stores a manual tip (manual=1, cheque=0) tagged with the cashier, store, opening number,
    ''' operator and base date, then books the same value on the fiscal printer as a supply labelled
    ''' REPIQUE.
    ''' </summary>
    Function VendasRepiqueManual(NumeroPedidoRepique As String, ValorRepique As String, CodigoAtendenteRepique As String, NomeAtendenteRepique As String) As Boolean
        Try

            ' The insert runs before the fiscal-printer call, so the row stays in place even if
            ' the printer step fails. Text parameters are escaped, and Nothing becomes an empty
            ' string; the value is converted by FormataMoedaMysql.
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_controle_repique (numero_caixa,idloja,numero_abertura,codigo_operador,nome_operador,datahora,data_base,codigo_atendente,nome_atendente,valor,cheque,numero_pedido,manual) values ('" & NumeroCaixa & "','" & Idloja & "','" & NumeroFechamentoCaixa & "','" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & MySqlHelper.EscapeString(If(CodigoAtendenteRepique, "")) & "','" & MySqlHelper.EscapeString(If(NomeAtendenteRepique, "")) & "','" & FormataMoedaMysql(ValorRepique) & "','" & "0" & "','" & MySqlHelper.EscapeString(If(NumeroPedidoRepique, "")) & "','" & "1" & "')", 1)

            ' A printer failure only shows EcfMensagemErroRetorno to the user; the function still
            ' reaches Return True, so callers get False only when an exception is thrown.
            If Not EcfSuplimentoIncluir(ValorRepique, "REPIQUE") Then
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
            End If

            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Queues one production print request in gw_impressor, then raises the flag file the print
    ''' process reads. The servico column receives CodigoServicoBusca, which stays "0" on every path
    ''' shown, including the CONTA request.
    ''' </summary>
    Function GravaImpressaoProducao(NumeroCaixaImpressor As String, IdlojaImpressor As String, SetorImpressao As String, ModuloSolicitado As String, CupomReferencia As String, Solicitacao As String) As Boolean
        Try

            Dim rdmcupom As Integer
            rdmcupom = GeraNumeroRandow()

            Dim CodigoServicoBusca As String
            CodigoServicoBusca = "0"
            Dim DescricaoServicoBusca As String


            If Solicitacao = "CONTA" Then

            End If


            ' All caller-supplied text is escaped, and Nothing is mapped to "". The operator
            ' fields come from the user who opened the cash register, not from any parameter.
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,servico) values ('" & MySqlHelper.EscapeString(If(NumeroCaixaImpressor, "")) & "','" & MySqlHelper.EscapeString(If(IdlojaImpressor, "")) & "','" & MySqlHelper.EscapeString(If(SetorImpressao, "")) & "','" & MySqlHelper.EscapeString(If(ModuloSolicitado, "")) & "','" & MySqlHelper.EscapeString(If(CupomReferencia, "")) & "','" & ObterDataHoraPadraoMysql() & "','" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & MySqlHelper.EscapeString(If(Solicitacao, "")) & "','" & CodigoServicoBusca & "')", 1)

            'associando para imprimir no setor mesa,cartão e caixa.
            GravaSolicitacaoIniLocal("IMPRESSÃO")

            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)


            Return False
        End Try
    End Function

    ''' <summary>
    ''' Signals a request by writing status=1 in section Operacoes of an INI file next to the
    ''' executable, using the Win32 WritePrivateProfileString call. PEDIDOS WEB targets
    ''' GwPedidosWeb.ini, IMPRESSÃO targets GwImpressor.ini, and IMPRESSORA FISCAL or any other
    ''' value writes nothing. The API result in FuncaoWindow is not checked, so a failed write is
    ''' not reported.
    ''' </summary>
    Sub GravaSolicitacaoIniLocal(SetorSolicitado As String)
        Try
            Dim FuncaoWindow As Int64
            Select Case SetorSolicitado
                Case "PEDIDOS WEB"
                    FuncaoWindow = WritePrivateProfileString("Operacoes", "status", "1", Application.StartupPath & "\GwPedidosWeb.ini")
                Case "IMPRESSÃO"
                    FuncaoWindow = WritePrivateProfileString("Operacoes", "status", "1", Application.StartupPath & "\GwImpressor.ini")
                Case "IMPRESSORA FISCAL"

            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)


        End Try
    End Sub
    ''' <summary>
    ''' Chooses which print jobs to queue for an order, based on ModuloVendaGeral. For BALCAO the
    ''' PEDIDO and BOQUETA checks are independent, so either one, both or none may be queued, each
    ''' with sector and module BALCAO and the order number as the reference. For CARTAO and MESA,
    ''' one PEDIDO job goes to sector MESA, referenced by MesaCartaoInformadoTeclado instead of the
    ''' parameter.
    ''' </summary>
    Sub VendasImpressoesBalcao(NumeroPedidoImpressao As String)
        Try
            Select Case ModuloVendaGeral
                Case "BALCAO"
                    'verificando se deve imprimir produtos
                    If ImprimirProdutosBalcao = "1" Then
                        'imprimindo produtos
                        GravaImpressaoProducao(NumeroCaixa, Idloja, ModuloVendaGeral, ModuloVendaGeral, NumeroPedidoImpressao, "PEDIDO")
                        'verificando imprimir boqueta do instalador
                    End If
                    If BoquetaHabilitado = "1" Then
                        GravaImpressaoProducao(NumeroCaixa, Idloja, ModuloVendaGeral, ModuloVendaGeral, NumeroPedidoImpressao, "BOQUETA")
                    End If
                Case "CARTAO", "MESA"
                    GravaImpressaoProducao(NumeroCaixa, Idloja, "MESA", "MESA", MesaCartaoInformadoTeclado, "PEDIDO")
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)

        End Try
    End Sub

    ''' <summary>
    ''' Undoes any manual discount or surcharge on the open lines of an order, recomputes each
    ''' affected total and, for tables and cards, the service charge. It then marks the order's
    ''' session discount records as excluded. Example: desconto=3, desconto_manual=1, acrescimo=0,
    ''' acrescimo_manual=0, subtotal=20 gives desconto=2, acrescimo=0 and total=20+0-2=18, with both
    ''' manual columns set to 0.
    ''' </summary>
    Sub DescontoAcrescimoVenda(FormChamada As String, ModuloDesconto As String, NumeroPedidoDesconto As String, Optional AbrirFormDesconto As Boolean = True)
        Try
            Dim id_desconto_sessao As Integer
            id_desconto_sessao = GeraNumeroRandow()

            Dim RandowMovimento As Integer
            RandowMovimento = GeraNumeroRandow()

            Dim BooleanDesconto As Boolean
            BooleanDesconto = False

            Dim VariavelDescontoNovo As Double
            Dim VariavelDescontoAntigo As Double
            VariavelDescontoAntigo = 0

            Dim VariavelAcrescimoNovo As Double
            Dim VariavelAcrescimoAntigo As Double
            VariavelAcrescimoAntigo = 0

            Dim VariavelTotalAtual As Double
            Dim variavelunitario As Double
            Dim variavelQtd As Double
            VariavelTotalAtual = 0
            variavelunitario = 0
            variavelQtd = 0
            ' A non-numeric order number leaves before the shared ModuloVendaGeral and
            ' NumeroPedidoBaseGeral are changed. Once past this check, both globals keep these
            ' values for the later print and cancel routines.
            If IsNumeric(NumeroPedidoDesconto) = False Then
                Exit Sub
            End If
            NumeroPedidoBaseGeral = NumeroPedidoDesconto

            ModuloVendaGeral = ModuloDesconto


            Dim TabelaSelecionar As New DataTable
            TabelaSelecionar = New DataTable
            Dim ValorServicoLancar As String

            ValorServicoLancar = "0"

            Dim BuscaCobrancaServicoProduto As New DataTable

            ' Any module other than BALCAO, CARTAO or MESA leaves the table empty and ends at the
            ' "cannot select" message below.
            Select Case ModuloDesconto
                Case "BALCAO"
                    TabelaSelecionar = RealizaConecaoMysqlDinamicaDataTable("select * from gw_balcao_temp where excluido=0 and idloja='" & Idloja & "' and baixa=0 and numero_pedido='" & NumeroPedidoDesconto & "'", 1)
                Case "CARTAO", "MESA"

                    TabelaSelecionar = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and baixa=0 and numero_pedido='" & NumeroPedidoDesconto & "'", 1)

            End Select

            If TabelaSelecionar.Rows.Count > 0 Then


                Dim VariavelCombo As Integer
                Dim VariavelComboTamanho As Integer
                For VariavelCombo = 0 To TabelaSelecionar.Rows.Count - 1

                    ' Every listed column goes through CDbl, so a NULL value throws and the whole
                    ' run falls into the catch block; lines already updated stay updated.
                    VariavelDescontoNovo = CDbl(TabelaSelecionar.Rows(VariavelCombo).Item("desconto_manual"))
                    VariavelAcrescimoNovo = CDbl(TabelaSelecionar.Rows(VariavelCombo).Item("acrescimo_manual"))
                    VariavelDescontoAntigo = CDbl(TabelaSelecionar.Rows(VariavelCombo).Item("desconto"))
                    VariavelAcrescimoAntigo = CDbl(TabelaSelecionar.Rows(VariavelCombo).Item("acrescimo"))
                    VariavelTotalAtual = CDbl(TabelaSelecionar.Rows(VariavelCombo).Item("total"))
                    variavelunitario = CDbl(TabelaSelecionar.Rows(VariavelCombo).Item("unitario"))
                    variavelQtd = CDbl(TabelaSelecionar.Rows(VariavelCombo).Item("qtd"))
                    ' Lines with no manual discount and no manual surcharge are not written at
                    ' all, and they do not count towards the "zeroed" message.
                    If VariavelDescontoNovo > 0 Or VariavelAcrescimoNovo > 0 Then
                        BooleanDesconto = True


                        'retirando sempre o desconto e acrescimo anterior,antes de lancar um novo.

                        VariavelDescontoAntigo = VariavelDescontoAntigo - VariavelDescontoNovo
                        VariavelDescontoAntigo = CDbl(FormataMoedaBrasil4CasasDecimais(VariavelDescontoAntigo))

                        VariavelAcrescimoAntigo = VariavelAcrescimoAntigo - VariavelAcrescimoNovo
                        VariavelAcrescimoAntigo = CDbl(FormataMoedaBrasil4CasasDecimais(VariavelAcrescimoAntigo))


                        ' The new total is built from subtotal rather than from the stored total.
                        ' Running the reset twice therefore gives the same result instead of
                        ' stacking adjustments.
                        VariavelTotalAtual = CDbl(TabelaSelecionar.Rows(VariavelCombo).Item("subtotal"))
                        FormataMoedaBrasil4CasasDecimais(VariavelTotalAtual)
                        VariavelTotalAtual = CDbl(FormataMoedaBrasil4CasasDecimais(VariavelTotalAtual))
                        VariavelTotalAtual = VariavelTotalAtual + VariavelAcrescimoAntigo
                        VariavelTotalAtual = VariavelTotalAtual - VariavelDescontoAntigo

                        Select Case ModuloDesconto
                            Case "BALCAO"
                                RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set desconto='" & FormataMoedaMysql(VariavelDescontoAntigo) & "',desconto_manual='" & "0" & "',acrescimo='" & FormataMoedaMysql(VariavelAcrescimoAntigo) & "',acrescimo_manual='" & "0" & "',total='" & FormataMoedaMysql(VariavelTotalAtual) & "' where id='" & TabelaSelecionar.Rows(VariavelCombo).Item("id") & "'", 1)

                            Case "CARTAO", "MESA"
                                ' A service charge is applied only when the store setting
                                ' StrCobrarServico is "1" and the product's cobrar_servico is "1".
                                ' Otherwise servico is written as 0.
                                If StrCobrarServico = "1" Then
                                    BuscaCobrancaServicoProduto = Nothing
                                    BuscaCobrancaServicoProduto = RealizaConecaoMysqlDinamicaDataTable("select cobrar_servico from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & TabelaSelecionar.Rows(VariavelCombo).Item("codigo_produto") & "'", 1)

                                    If BuscaCobrancaServicoProduto.Rows.Count > 0 Then
                                        If BuscaCobrancaServicoProduto.Rows(0).Item("cobrar_servico") = "1" Then

                                            ' Lines inside a combo base the charge on unitario
                                            ' times qtd: 2 × 5.00 = 10.00, so a 10% rate gives
                                            ' 1.00. Other lines use the recomputed total.
                                            If TabelaSelecionar.Rows(VariavelCombo).Item("combo") > 0 Then
                                                'ESTA EM UM COMBO / OPCIONAL

                                                ValorServicoLancar = FormataMoedaBrasil4CasasDecimais(CalculaPorcentagemValorReal(CDbl(TabelaSelecionar.Rows(VariavelCombo).Item("unitario")) * CDbl(TabelaSelecionar.Rows(VariavelCombo).Item("qtd")), ValorServicoCobrar))
                                            Else
                                                ValorServicoLancar = FormataMoedaBrasil4CasasDecimais(CalculaPorcentagemValorReal(VariavelTotalAtual, ValorServicoCobrar))
                                            End If

                                        Else
                                            ValorServicoLancar = "0"
                                        End If
                                    Else
                                        ' An unknown product code stops the whole routine. Earlier
                                        ' lines keep their updates, and gw_desconto_produto is not
                                        ' cleared.
                                        MsgBox("Não foi possível localizar o produto com o código: " & TabelaSelecionar.Rows(VariavelCombo).Item("codigo_produto") & " ,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                        Exit Sub
                                    End If
                                Else
                                    ValorServicoLancar = "0"
                                End If
                                ' The table/card update formats every amount with four decimals
                                ' through FormataMoedaMysql4Casas, while the counter update above
                                ' uses FormataMoedaMysql.
                                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set desconto='" & FormataMoedaMysql4Casas(VariavelDescontoAntigo) & "',desconto_manual='" & "0" & "',acrescimo='" & FormataMoedaMysql4Casas(VariavelAcrescimoAntigo) & "',acrescimo_manual='" & "0" & "',total='" & FormataMoedaMysql4Casas(VariavelTotalAtual) & "',servico='" & FormataMoedaMysql4Casas(ValorServicoLancar) & "' where id='" & TabelaSelecionar.Rows(VariavelCombo).Item("id") & "'", 1)
                        End Select
                    End If
                Next
                ' Runs whenever the order has open lines, even if none of them carried a manual
                ' adjustment.
                RealizaConecaoMysqlDinamicaDataTable("update gw_desconto_produto set excluido=1 where idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoDesconto & "'", 1)
                'apagando descontos da sessão

                If BooleanDesconto = True Then
                    If AbrirFormDesconto = True Then

                        MsgBox("O desconto / acréscimo anterior foi zerado!", MsgBoxStyle.Information, "Cydarel")
                    End If

                End If
            Else
                MsgBox("Não foi possível selecionar o pedido,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If
            ' FormDescontoChamada is set only when the routine reaches this point. The exits for
            ' an unknown product or a missing order skip it.
            If AbrirFormDesconto = True Then

                FormDescontoChamada = FormChamada


            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)

        End Try


    End Sub
    ''' <summary>
    ''' Applies one on-screen keypad press to a DevExpress text field. An empty string works as
    ''' backspace, and one character or fewer clears the field. A comma is added only if the text
    ''' has none yet ("12," stays "12,"). ENTER changes nothing, and any other value is appended.
    ''' </summary>
    Sub TeclaDigitadaGlobal(ValorTecla As String, CampoSelecionado As DevExpress.XtraEditors.TextEdit)
        Try
            If ValorTecla = "" Or ValorTecla = "," Then
                If ValorTecla = "" Then


                    If Len(CampoSelecionado.Text) > 1 Then
                        CampoSelecionado.Text = Left(CampoSelecionado.Text, Len(CampoSelecionado.Text) - 1)
                    Else
                        CampoSelecionado.Text = ""

                    End If

                Else
                    If InStr(CampoSelecionado.Text, ",", CompareMethod.Text) <= 0 Then
                        CampoSelecionado.Text = CampoSelecionado.Text & ValorTecla
                    End If
                End If
            Else
                If ValorTecla = "ENTER" Then

                Else
                    CampoSelecionado.Text = CampoSelecionado.Text & ValorTecla
                End If
            End If

            ' The field always gets focus back, and the caret moves to the end so the next press
            ' continues after the text. An empty field skips the caret move.
            CampoSelecionado.Focus()
            If Len(CampoSelecionado.Text) > 0 Then
                CampoSelecionado.SelectionStart = Len(CampoSelecionado.Text)


            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)

        End Try
    End Sub
    ''' <summary>
    ''' Marks every open, non-deleted line of an order as excluded in the table picked by
    ''' ModuloVendaGeral; on the counter, lines on hold (espera&lt;&gt;0) are left alone. Discount
    ''' records are excluded for any module, including an unrecognised one. The function returns
    ''' True unless an exception occurs.
    ''' </summary>
    Function VendasCancelaVendaAberta(NumeroPedidoCancela As String) As Boolean
        Try
            Dim RandowPedido As Integer
            RandowPedido = GeraNumeroRandow()
            Select Case ModuloVendaGeral
                Case "BALCAO"
                    RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set excluido=1 where baixa=0 and espera=0 and excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & MySqlHelper.EscapeString(If(NumeroPedidoCancela, "")) & "'", 1)
                Case "CARTAO", "MESA"
                    RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1 where baixa=0 and idloja='" & Idloja & "' and excluido=0 and numero_pedido='" & MySqlHelper.EscapeString(If(NumeroPedidoCancela, "")) & "'", 1)
            End Select
            'apagando desconto / acrescimo
            RealizaConecaoMysqlDinamicaDataTable("update gw_desconto_produto set excluido=1 where idloja='" & Idloja & "' and numero_pedido='" & MySqlHelper.EscapeString(If(NumeroPedidoCancela, "")) & "'", 1)
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)

            Return False
        End Try
    End Function
    ''' <summary>
    ''' Cancels the newest non-excluded receipt (highest id) of this store and cashier after a
    ''' Yes/No confirmation with No as the default. Answering No returns True without changing
    ''' anything. It returns False when no receipt is found, the order number is not numeric, or an
    ''' exception occurs.
    ''' </summary>
    Function VendasCancelaUltimoCupom() As Boolean
        Try
            Dim NumeroPedidoCancela As String
            NumeroPedidoCancela = ""
            Dim RandowPedido As Integer
            RandowPedido = GeraNumeroRandow()
            Dim JustificativaCancelamentCupom As String
            JustificativaCancelamentCupom = ""
            Dim ValorPedidoCancela As String
            ValorPedidoCancela = ""
            Dim TabelaSelecionarUltimaVenda As New DataTable
            TabelaSelecionarUltimaVenda = New DataTable
            TabelaSelecionarUltimaVenda = RealizaConecaoMysqlDinamicaDataTable("select id,numero_pedido,excluido,total_recebimento from gw_recebimento_caixa where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1", 1)
            If TabelaSelecionarUltimaVenda.Rows.Count > 0 Then


                If TabelaSelecionarUltimaVenda.Rows(0).Item("excluido") = "1" Then
                    MsgBox("O ultimo pedido já foi excluído,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    Return False


                End If
                NumeroPedidoCancela = TabelaSelecionarUltimaVenda.Rows(0).Item("numero_pedido")

                ' The two-decimal value is used only in the confirmation text.
                ValorPedidoCancela = FormataMoedaBrasil2CasasDecimais(TabelaSelecionarUltimaVenda.Rows(0).Item("total_recebimento"))
            Else
                MsgBox("Não foi possível selecionar o ultímo pedido,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Return False

            End If

            If IsNumeric(NumeroPedidoCancela) = False Then
                MsgBox("Não foi possível selecionar o ultimo pedido,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If
            ' With no numeric manager code, the shared CodigoGerente and NomeGerente are
            ' overwritten with the user who opened the register. That user is then recorded as the
            ' approver.
            If IsNumeric(CodigoGerente) = False Then

                CodigoGerente = CodigoUsuarioAbertura
                NomeGerente = NomeUsuarioAbertura
            End If
            'pedido que será cancelado o ultimo cupom.
            If MsgBox("Você confirma a exclusão do Nº Pedido : " & NumeroPedidoCancela & " no valor de R$: " & ValorPedidoCancela, MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then
                Return True
            End If

            'apagando brindes
            RealizaConecaoMysqlDinamicaDataTable("update gw_cortesia set excluido=1 where idloja='" & Idloja & "' and numero_cupom='" & NumeroPedidoCancela & "'", 1)

            ' The filter is by order number and store, not by the selected id, so every
            ' non-excluded receipt row of that order is marked. The motive is written as the empty
            ' JustificativaCancelamentCupom.
            RealizaConecaoMysqlDinamicaDataTable("update gw_recebimento_caixa set excluido=1,datahora_excluido='" & ObterDataHoraPadraoMysql() & "',cod_gerente='" & MySqlHelper.EscapeString(If(CodigoGerente, "")) & "',nome_gerente='" & MySqlHelper.EscapeString(If(NomeGerente, "")) & "',motivo='" & JustificativaCancelamentCupom & "' where excluido=0 and numero_pedido='" & NumeroPedidoCancela & "' and idloja='" & Idloja & "'", 1)

            Select Case ModuloVendaGeral
                Case "BALCAO"

            End Select
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function

End Module
