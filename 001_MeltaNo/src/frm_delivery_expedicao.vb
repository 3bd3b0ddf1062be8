' Lists the delivery orders waiting for dispatch, the store's couriers and the fiscal receipts
' already printed for the focused order, and assigns a courier to that order. Load creates the
' columns of the three grids and then fills the orders, the couriers and the receipt history. The
' receipt grid is refreshed each time the order focus moves by a click or by the Up/Down keys. The
' wired dispatch triggers (F5, Enter and double-click on either grid, the toolbar buttons, Ctrl+T)
' all run GravaEntregador, which issues or reissues a fiscal document through the ECF, SAT or
' model-2 path, records the emitted coupon and marks the order as dispatched. That routine fills
' shared variables such as StrCodigoClienteDelivery, ConsumidorCpfCnpj, the Ecf* status fields and
' notaModelo2* before the routines it calls, and it disables the form while it works.
Imports DevExpress.Utils
Imports MySql.Data.MySqlClient

Public Class frm_delivery_expedicao
    ''' <summary>
    ''' Used only inside CarregaPedidosPendentes, which creates it and sets it back to Nothing on
    ''' every call, so no instance is kept between loads.
    ''' </summary>
    Dim pedidos As cls_delivery_pedidos
    ''' <summary>
    ''' Re-enables the form before closing it, so a close that happens while GravaEntregador has the
    ''' form disabled does not leave it locked.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills the courier grid with the current store's couriers that are not flagged excluido. Each
    ''' row holds the code, the full name and the delivery count returned by ObterQtdEntregaDelivery
    ''' for that code.
    ''' </summary>
    Private Sub CarregaEntregadores()
        Try
            ' Runs after CriaEstruturaGrid in Load, so this regular 12-point font replaces the
            ' bold 10-point font set there for this grid only.
            Dim fonte As New Font(grdViewEntregador.Appearance.Row.Font.Name, 12)
            grdViewEntregador.Appearance.HeaderPanel.Font = fonte
            grdViewEntregador.Appearance.Row.Font = fonte
            grdViewEntregador.OptionsView.ShowGroupPanel = False
            Dim dt As New DataTable
            Dim dtDados As New DataTable
            dtDados.Columns.Add("Código", GetType(Double))
            dtDados.Columns.Add("Nome", GetType(String))
            dtDados.Columns.Add("Qtd Entrega", GetType(Double))
            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_entregadores where excluido=0 and idloja='" & Idloja & "'", 1, 30, True)
            ' With no couriers the empty dtDados is still bound below, so the grid shows its
            ' headers and no rows.
            If dt.Rows.Count > 0 Then
                For x As Integer = 0 To dt.Rows.Count - 1
                    ' The name column joins nome and sobrenome with one space: nome X and
                    ' sobrenome Y are shown as "X Y".
                    dtDados.Rows.Add(dt.Rows(x)("codigo"), dt.Rows(x)("nome") & " " & dt.Rows(x)("sobrenome"), ObterQtdEntregaDelivery(dt.Rows(x)("codigo")))
                Next
            End If
            grdControlEntregador.DataSource = dtDados
            grdViewEntregador.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Dispatches the focused order with the focused courier. With modeloNota2 True it collects
    ''' model-2 note data instead of talking to a fiscal device. Every abort after the confirmation
    ''' hides the progress bar and re-enables the form before Exit Sub. Changes to this method must
    ''' keep that pairing, or the form stays disabled.
    ''' </summary>
    Private Sub GravaEntregador(Optional ByVal modeloNota2 As Boolean = False)
        Try
            ' Both grids must have rows, and both focused rows must resolve to DataRows, before
            ' anything is asked or written.
            If grdViewEntregador.RowCount > 0 And grdViewPedidos.RowCount > 0 Then
                Dim dr As DataRow = grdViewEntregador.GetFocusedDataRow()
                Dim drPedido As DataRow = grdViewPedidos.GetFocusedDataRow()
                Dim dtmotoguagem As New DataTable
                If Not IsNothing(dr) And Not IsNothing(drPedido) Then
                    Dim modelo As String = "ECF"
                    Dim coo As String = ""

                    ' DefaultButton2 makes "No" the default, so pressing Enter at this prompt
                    ' cancels instead of dispatching.
                    If MsgBox("Você confirma este entregador: " & dr("Nome").ToString, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = vbYes Then
                        'VERIFICANDO SE FOI CRIADO UM CLIENTE NESTE PEDIDO
                        'Caso tenha seja atualizado para ser realizado as consultas na NFCE 
                        prgbarra.Visible = True
                        ' Lets the progress bar paint before the form is disabled and the long
                        ' fiscal calls block the UI thread.
                        My.Application.DoEvents()
                        Me.Enabled = False
                        StrCodigoClienteDelivery = drPedido("codigo_cliente").ToString
                        IdClienteCadastro = StrCodigoClienteDelivery
                        ' The consumer document for the coupon comes from the order's client row.
                        ' ConsumidorCpfCnpj is set here, before any emission call below.
                        dtmotoguagem = RealizaConecaoMysqlDinamicaDataTable("select cpf from gw_clientes where id='" & MySqlHelper.EscapeString(StrCodigoClienteDelivery) & "'", 1, 30, True)
                        If dtmotoguagem.Rows.Count > 0 Then
                            ' ConsumidorCpfCnpj takes the client row's CPF when the row exists.
                            ' Otherwise it is cleared.
                            ConsumidorCpfCnpj = dtmotoguagem.Rows(0)("cpf")
                        Else
                            ConsumidorCpfCnpj = ""
                        End If
                        If Not VendasIdentificacaoCliente(drPedido("numero_controle").ToString) Then

                        End If

                        ' Clears the model-2 fields so values from an earlier model-2 dispatch do
                        ' not carry into an ordinary emission.
                        notaModelo2Motivo = ""
                        notaModelo2Numero = 0
                        notaModelo2Serie = 0

                        'Emitir nota modelo 2 
                        If modeloNota2 Then

                            ' Zero is used as the "not filled" marker: the dialog must set both
                            ' series and number to non-zero values. For example, series 1 with
                            ' number 0 still aborts.
                            ConfiguracaoSistema.DadosEmissor.NumeroSerieModelo2 = 0
                            ConfiguracaoSistema.DadosEmissor.NumeroNotaModelo2 = 0
                            frm_contingenciaSat.ShowDialog()
                            If ConfiguracaoSistema.DadosEmissor.NumeroSerieModelo2 = 0 Or ConfiguracaoSistema.DadosEmissor.NumeroNotaModelo2 = 0 Then
                                MsgBox("Dados não foram informados!", vbCritical, "Cydarel")
                                prgbarra.Visible = False
                                Me.Enabled = True
                                Exit Sub
                            End If
                            notaModelo2Motivo = ConfiguracaoSistema.DadosEmissor.NotaModelo2Motivo
                            notaModelo2Numero = ConfiguracaoSistema.DadosEmissor.NumeroNotaModelo2
                            notaModelo2Serie = ConfiguracaoSistema.DadosEmissor.NumeroSerieModelo2
                        Else

                            ' In ModoGerencial no document is emitted. The jump reaches the
                            ' recording step with modelo "ECF" and an empty coo. The model-2 path
                            ' also falls through to that step with the same values.
                            If ConfiguracaoSistema.DadosEmissor.ModoGerencial Then GoTo avancaGerencial
                            If ModeloEmissorCupomFiscal = "ECF" Then
                                'Cupom fiscal Avança 
                                If Not EcfLiberacao(True) Then
                                    'Validando se quer confirmar o ccontingencia 
                                    If MsgBox("Erro na comunicação com a impressora fiscal:" & vbCrLf & "Você deseja abrir o sistema em modo de Contingência?" & vbCrLf & vbCrLf & "Se caso você escolher SIM observer o texto abaixo da Portaria CAT-55 de 14/07/98:" & vbCrLf & vbCrLf & "Artigo 19 – Na impossibilidade de uso de ECF, por falta de energia elétrica ou em decorrência de" & vbCrLf & "outro motivo que impeça utilização simultânea de todos os equipamentos, os documentos fiscais serão" & vbCrLf & "emitidos por outro meio, inclusive o manual, e deverão ser registrados no ECF, tão logo normalizada" & vbCrLf & "a situação pelo valor total dos documentos emitidos no período, respeitada a situação tributária de " & vbCrLf & "cada operação ou prestação, devendo ainda, a ocorrência ser registrada, pelo usuário do equipamento," & vbCrLf & "no Livro de Utilização de Documentos Fiscais e Termos de Ocorrências (RUDFTO), modelo 6. Portaria CAT-55/98" & vbCrLf & "Fundamento: artigo 19 da Portaria CAT-55/98, na redação da Portaria CAT-58/99 e artigo132-A do RICMS/00.", vbYesNo + vbDefaultButton2, "Cydarel") = vbNo Then
                                        prgbarra.Visible = False
                                        Me.Enabled = True
                                        Exit Sub
                                    Else
                                        ' In ECF contingency nothing is printed. The coupon is
                                        ' recorded as "CONTINGENCIA" with an empty COO.
                                        ModoContingenciaEcf = True
                                        coo = ""
                                        modelo = "CONTINGENCIA"
                                    End If
                                Else
                                    'tenta localizar o coo 
                                    ModoContingenciaEcf = False
                                    ' The COO is read before the coupon is emitted, so the value
                                    ' recorded later is the CooInicialEcf captured at this point.
                                    Call EcfNumeroCOO()
                                    coo = CooInicialEcf
                                    'gravando no ecf delivery 
                                    modelo = "ECF"
                                    If Not EcfEmiteCupomFiscal(drPedido("numero_pedido").ToString, ModuloVendaGeral, drPedido("taxa_entrega").ToString, dr("Nome").ToString, drPedido("numero_controle").ToString, "", False) Then
                                        MsgBox("Ocorreu um erro na emissão do cupom fiscal!", vbCritical, "Cydarel")
                                        prgbarra.Visible = False
                                        Me.Enabled = True
                                        Exit Sub
                                    Else
                                        'gravando romaneio 
                                        If Not ConfiguracaoSistema.Geral.NaoImprimirExpedicaoCupom Then
                                            ' A failed dispatch-slip print only warns, because the
                                            ' fiscal coupon has already been issued and the
                                            ' dispatch must still be recorded.
                                            If Not VendasDeliveryImprimeExpedicao(drPedido("numero_pedido").ToString, "0") Then
                                                MsgBox("Não foi possível imprimir o documento de expedição,porém o ECF FOI EMITIDO", vbCritical, "Cydarel")
                                            End If
                                        End If

                                    End If
                                End If
                            Else

                                'Implementação Sat
                                prgbarra.Caption = "Localizando Gerenciador Sat..."
                                ' The SAT path reissues the order's coupon in three steps. It
                                ' first checks the manager, then cancels the previous coupon, then
                                ' emits a new coupon that carries the delivery fee.
                                prgbarra.Text = "Processando..."
                                My.Application.DoEvents()
                                'Primeiro cancela o cupom Sat 
                                If Not VendasSatEstaTudoOk(drPedido("numero_pedido").ToString) Then
                                    MsgBox("Ocorreu um erro no Gerenciador segue o retorno:" & vbCrLf & SatMensagemOperacao, vbCritical, "Cydarel")
                                    prgbarra.Visible = False
                                    Me.Enabled = True
                                    Exit Sub
                                End If
                                ' Cancels the order's previous SAT coupon. "ERRO NAO FOI POSSIVEL
                                ' SELECIONAR O CUPOM!" is treated as having nothing to cancel and
                                ' continues without a prompt. The 30-minute rejection and any
                                ' other error each ask whether to go on.
                                If Not SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=CANCELAMENTO CUPOM SAT" & "&numero_pedido=" & drPedido("numero_pedido").ToString & "&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 10, "CANCELAMENTO CUPOM SAT", "EXPEDICAO DELIVERY") Then
                                    If SatMensagemOperacao <> "ERRO NAO FOI POSSIVEL SELECIONAR O CUPOM!" Then
                                        If SatMensagemOperacao = "REJEICAO: CFE DE CANCELAMENTO NAO CORRESPONDE A UM CFE EMITIDO NOS 30 MINUTOS ANTERIORES AO PEDIDO DE CANCELAMENTO" Then
                                            If MsgBox("Este cupom foi emitido a mais de 30 minutos,não é possível cancelar você deseja continuar?" & vbCrLf & "Caso sim o cupom será tributado novamente.", vbYesNo + vbDefaultButton2, "Cydarel") = vbNo Then
                                                prgbarra.Visible = False
                                                Me.Enabled = True
                                                Exit Sub
                                            End If
                                        Else
                                            If MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbCrLf & SatMensagemOperacao & vbCrLf & "Você deseja continuar?", vbYesNo + vbDefaultButton2, "Cydarel") = vbNo Then
                                                prgbarra.Visible = False
                                                Me.Enabled = True
                                                Exit Sub
                                            End If
                                        End If
                                    End If
                                Else
                                    ' SINCRONIZAÇÃO DE DADOS SAT
                                    Dim dtSatPesquisa As New DataTable
                                    ' After a successful cancel, only the newest non-deleted
                                    ' obvivik_cupom row for the order is soft-deleted, with the
                                    ' operator and timestamp. A "CANCELAMENTO SAT"
                                    ' production-print entry is then queued.
                                    dtSatPesquisa = RealizaConecaoMysqlDinamicaDataTable("select id from obvivik_cupom where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & drPedido("numero_pedido").ToString & "' order by id desc limit 0,1", 1, 30, True)
                                    If dtSatPesquisa.Rows.Count > 0 Then
                                        RealizaConecaoMysqlDinamicaDataTable("update obvivik_cupom set excluido=1," & "codigo_operador_exclusao='" & CodigoUsuarioAbertura & "'," & "nome_operador_exclusao='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "'," & "datahora_exclusao='" & ObterDataHoraPadraoMysql() & "'" & " where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & drPedido("numero_pedido").ToString & "' and id='" & dtSatPesquisa.Rows(0)("id") & "'", 1, 30, True)
                                        GravaImpressaoProducao(NumeroCaixa, Idloja, "CANCELAMENTO SAT", "MESA", drPedido("numero_pedido").ToString, "PEDIDO")
                                    Else
                                        MsgBox("Não foi possível editar o cupom excluído!", vbCritical, "Cydarel")
                                    End If
                                End If
                                'Emitir Novo Cupom Sat 
                                If Not SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=CUPOM SAT" & "&numero_pedido=" & drPedido("numero_pedido").ToString & "&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral & "&servico=" & drPedido("taxa_entrega").ToString, True, "OK", True, True, 10, "CUPOM SAT", "EXPEDICAO DELIVERY") Then
                                    ' Contingency is offered only when ContingenciaSat is enabled
                                    ' and the manager returned exactly this busy message. Any
                                    ' other failure aborts the dispatch.
                                    If ConfiguracaoSistema.DadosEmissor.ContingenciaSat And SatMensagemOperacao = "SAT EM PROCESSAMENTO TENTE NOVAMENTE" Then
                                        If MsgBox("SAT SEM CONEXÃO" & vbCrLf & vbCrLf & "Você deseja abrir o modo de CONTINGÊNCIA?" & vbCrLf & vbCrLf & "Segue Artigo da Lei para essa condição Cat 174 / SEÇÃO VI" & vbCrLf & vbCrLf & "Artigo 24 - Na hipótese em que a rotina de transmissão automática dos arquivos digitais do CF-e-SAT não for concluída com sucesso pelo " &
                                                  "SAT na periodicidade estabelecida conforme previsto no artigo 8º, o contribuinte poderá,alternativamente:" & vbCrLf &
                                                  "I - enviar as cópias de segurança dos referidos arquivos digitais para o ambiente de processamento de dados da Secretariada Fazenda, no endereço eletrônico www.fazenda.sp.gov.br/sat" & vbCrLf &
                                                  "II - transportar o SAT até um ponto de conexão com a internet para que os CF-e-SAT sejam transmitidos ao ambiente deprocessamento de dados da Secretaria da Fazenda." & vbCrLf &
                                                  "Parágrafo único - Na hipótese do inciso II, se o ponto de conexão com a internet localizar-se fora do estabelecimento onde o SAT é utilizado, para acobertar o trânsito do equipamento, será emitida a Nota Fiscal Eletrônica - NF-e, modelo 55, ou,tratando-se de contribuinte não obrigado à " &
                                                  "emissão de NF-e, a Nota Fiscal, modelo 1 ou 1-A" & vbCrLf & vbCrLf &
                                                  "Artigo 25 - O contribuinte obrigado à emissão de CF-e-SAT deverá dispor de equipamentos SAT de reserva para atender os casos de contingência." & vbCrLf & vbCrLf &
                                                  "Artigo 26: " &
                                                  "Na impossibilidade de emissão do CF-e-SAT por motivo de força maior ou caso fortuito, tal como falta de energia elétrica, o contribuinte poderá emitir Nota Fiscal de Venda a Consumidor, modelo 2, hipótese em que " &
                                                  "deverá anotar, no livro Registro de Utilização de Documentos Fiscais e Termos de Ocorrências, o motivo, a data da ocorrência e os números, inicial e final, dos documentos fiscais emitidos.", vbYesNo + vbDefaultButton2, "Contingência") = vbNo Then
                                            Me.Enabled = True
                                            prgbarra.Visible = False
                                            Exit Sub
                                        Else
                                            ' Contingency clears the ECF status fields and marks
                                            ' ModoContingenciaEcf. Together with
                                            ' ImpressoraProducao = "1", this makes the recording
                                            ' step below queue the dispatch slip.
                                            ImpressoraProducao = "1"
                                            modelo = "SAT"
                                            StrStatusEcf = "SAT CONTINGENCIA"
                                            EmitidoEcf = "0"
                                            EcfnumeroSequencial = ""
                                            EcfModeloEcfNfe = "2D"
                                            EcfModeloEcf = "SAT SP"
                                            EcfNumeroCCF = ""
                                            CooInicialEcf = ""
                                            NumeroCupomFiscalEmitido = ""
                                            ModoContingenciaEcf = True

                                        End If
                                    Else
                                        MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbCrLf & SatMensagemOperacao, vbCritical, "Cydarel")
                                        Me.Enabled = True
                                        prgbarra.Visible = False
                                        Exit Sub
                                    End If
                                Else
                                    ' A successful SAT emission queues a "CUPOM SAT" production
                                    ' print and sets the same fields as the contingency branch.
                                    ' The only difference is the StrStatusEcf text.
                                    GravaImpressaoProducao(NumeroCaixa, Idloja, "CUPOM SAT", "MESA", drPedido("numero_pedido").ToString, "PEDIDO")
                                    ImpressoraProducao = "1"
                                    modelo = "SAT"
                                    StrStatusEcf = "CONTINGÊNCIA"
                                    EmitidoEcf = "0"
                                    EcfnumeroSequencial = ""
                                    EcfModeloEcfNfe = "2D"
                                    EcfModeloEcf = "SAT SP"
                                    EcfNumeroCCF = ""
                                    CooInicialEcf = ""
                                    NumeroCupomFiscalEmitido = ""
                                    ModoContingenciaEcf = True
                                End If
                            End If

                        End If
' Reached by every path that was not aborted: a successful ECF emission, ECF contingency, the SAT
' paths, model-2 and the ModoGerencial jump.
avancaGerencial:
                        ' A failure to record the coupon only warns. The order is still marked as
                        ' dispatched below.
                        If Not GravaCupomFiscalExpedido(drPedido("numero_pedido").ToString, modelo, coo) Then
                            MsgBox("Ocorreu um erro ao gravar os dados do cupom fiscal emitido!", vbCritical, "Cydarel")
                        End If
                        ' When the emitter is not ECF, modelo becomes "CONTINGENCIA" after
                        ' recording. For example, a SAT run has modelo "SAT" and
                        ' ImpressoraProducao "1", so the dispatch slip is queued here. A normal
                        ' ECF run keeps "ECF" and relies on the direct print done earlier.
                        If ModeloEmissorCupomFiscal <> "ECF" Then modelo = "CONTINGENCIA"
                        If ImpressoraProducao = "1" And modelo = "CONTINGENCIA" Then
                            If Not ConfiguracaoSistema.Geral.NaoImprimirExpedicaoCupom Then
                                GravaImpressaoProducao(NumeroCaixa, Idloja, "DELIVERY", "DELIVERY", drPedido("numero_pedido").ToString, "EXPEDICAO")
                            End If
                        End If
                        ' Marks the order as dispatched and stores the courier's name and code.
                        ' hora_saida takes 8 characters starting at position 12 of the current
                        ' date/time text; with a "dd/MM/yyyy HH:mm:ss" form this yields
                        ' "HH:mm:ss".
                        RealizaConecaoMysqlDinamicaDataTable("update gw_pagamento_delivery_local set expedicao=1," &
                                                             "entregador='" & MySqlHelper.EscapeString(dr("Nome").ToString) & "'," &
                                                             "cod_entregador='" & dr("Código").ToString & "'," &
                                                             "hora_saida='" & Mid(Date.Now, 12, 8) & "'" &
                                                             " where numero_pedido='" & drPedido("numero_pedido").ToString & "' and excluido=0 and idloja='" & Idloja & "'", 1, 30, True)

                        prgbarra.Visible = False
                        Me.Enabled = True
                        ' Only the receipt grid is refreshed. The order list is not reloaded, so
                        ' the dispatched order stays visible until CarregaPedidosPendentes runs
                        ' again.
                        CarregaQtdCupomEmitido()
                        grdViewPedidos.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the receipts printed for the focused order, newest first, leaving out rows whose modo
    ''' is "CONTINGENCIA". The group caption then shows the row count.
    ''' </summary>
    Private Sub CarregaQtdCupomEmitido()
        Try
            ' With no orders or no focused row it returns before the caption update, so the
            ' previous total stays displayed.
            If grdViewPedidos.RowCount <= 0 Then
                Exit Sub
            End If

            Dim dr As DataRow = grdViewPedidos.GetFocusedDataRow
            If IsNothing(dr) Then
                Exit Sub
            End If

            ' A non-numeric numero_pedido leaves the old receipt data bound, but the caption below
            ' is still rewritten from the current row count.
            If IsNumeric(dr("numero_pedido").ToString) Then
                Dim dt As New DataTable
                Dim dtCupom As New DataTable
                dtCupom.Columns.Add("Operador", GetType(String))
                dtCupom.Columns.Add("Data", GetType(String))
                dtCupom.Columns.Add("Nº Caixa", GetType(Double))
                dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_cupomfiscal_impresso where idloja='" & Idloja & "' and numero_pedido='" & dr("numero_pedido").ToString & "' and modo<>'CONTINGENCIA' order by id desc", 1, 30, True)
                If dt.Rows.Count > 0 Then
                    For x As Integer = 0 To dt.Rows.Count - 1
                        dtCupom.Rows.Add(dt.Rows(x)("nome_operador"), dt.Rows(x)("datahora"), dt.Rows(x)("numero_caixa"))
                    Next
                End If
                grdControlCupom.DataSource = dtCupom
                grdViewCupom.OptionsView.ShowGroupPanel = False
                grdViewCupom.BestFitColumns()
            End If
            GroupControl1.Text = "Total: " & grdViewCupom.RowCount
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Creates the fixed columns of the three grids by field name. Those names must match the
    ''' columns returned by CarregaListagemPedidoExpedicao and the tables built in
    ''' CarregaQtdCupomEmitido and CarregaEntregadores, or the data will not appear under them.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        Try
            ' This bold 10-point font is applied to all three grids. The courier grid's font is
            ' replaced later by CarregaEntregadores.
            Dim fonte As New Font(grdViewPedidos.Appearance.Row.Font.Name, 10, FontStyle.Bold)
            ' The numero_controle column is captioned "Nº Pedido" and carries a Count summary,
            ' while numero_pedido is captioned "Nº Ctrl". GravaEntregador reads both fields from
            ' the focused row.
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, True, "numero_controle", FormatType.Numeric, False, True, "",
                                True, True, True, False, "", False, True, 0, True, True, "Nº Pedido", DevExpress.Data.SummaryItemType.Count)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "numero_pedido", FormatType.Numeric, False, True, "",
                               False, False, True, False, "", True, False, 0, False, True, "Nº Ctrl", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "nome_cliente", FormatType.None, False, True, "",
                               False, True, True, False, "", True, False, 0, False, True, "Nome", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Telefone", FormatType.Numeric, False, True, "",
                               False, True, True, False, "", True, False, 0, False, True, "Telefone", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "codigo_cliente", FormatType.None, False, True, "",
                               False, False, True, False, "", True, False, 0, False, True, "Código Cliente", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "total_geral", FormatType.Numeric, False, True, "{0:c2}",
                                True, True, True, False, "", True, False, 0, False, True, "Total", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "taxa_entrega", FormatType.Numeric, False, True, "{0:c2}",
                                True, False, True, False, "", True, False, 0, False, True, "Taxa", DevExpress.Data.SummaryItemType.Sum)

            grdViewPedidos.Appearance.HeaderPanel.Font = fonte
            grdViewPedidos.Appearance.Row.Font = fonte
            grdViewPedidos.BestFitColumns()
            'GRID CUPOM 
            CriaColunaGridGeral(grdViewCupom, grdControlCupom, True, "Operador", FormatType.None, False, False, "",
                               False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewCupom, grdControlCupom, False, "Data", FormatType.None, False, False, "",
                              False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewCupom, grdControlCupom, False, "Nº Caixa", FormatType.Numeric, False, False, "",
                             False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            grdViewCupom.Appearance.HeaderPanel.Font = fonte
            grdViewCupom.Appearance.Row.Font = fonte
            grdViewCupom.BestFitColumns()

            'GRID ENTREGADOR 
            CriaColunaGridGeral(grdViewEntregador, grdControlEntregador, True, "Código", FormatType.Numeric, False, False, "",
                                False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewEntregador, grdControlEntregador, False, "Nome", FormatType.None, False, False, "",
                             False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewEntregador, grdControlEntregador, False, "Qtd Entrega", FormatType.Numeric, False, False, "",
                             False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            grdViewEntregador.Appearance.HeaderPanel.Font = fonte
            grdViewEntregador.Appearance.Row.Font = fonte
            grdViewEntregador.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the pending-order grid from cls_delivery_pedidos. A load error is shown to the user
    ''' by the inner handler, and the instance is released on both paths.
    ''' </summary>
    Public Sub CarregaPedidosPendentes()
        Try
            Try
                pedidos = New cls_delivery_pedidos
                grdControlPedidos.DataSource = pedidos.CarregaListagemPedidoExpedicao()
                grdViewPedidos.BestFitColumns()
                pedidos = Nothing
            Catch ex As Exception
                pedidos = Nothing
                MsgBox(ex.Message, vbCritical, "Cydarel")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Checks only that an order is focused. GravaEntregador then performs its own checks on both
    ''' grids and asks for confirmation.
    ''' </summary>
    Public Sub CarregaDadosPedidoCampo()
        Try
            If grdViewPedidos.RowCount > 0 Then
                Dim dr As DataRow = grdViewPedidos.GetFocusedDataRow()
                If Not IsNothing(dr) Then
                    GravaEntregador()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The order of calls matters: the columns exist before data is bound, the courier font set in
    ''' CarregaEntregadores overrides the shared one, and the receipt grid is filled for the order
    ''' focused after loading.
    ''' </summary>
    Private Sub frm_delivery_expedicao_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Enabled = True
        pgNotaModelo2.Visible = ConfiguracaoSistema.DadosEmissor.EmissaoModelo2
        ' The model-2 button is hidden in ModoGerencial even when EmissaoModelo2 is on.
        If ConfiguracaoSistema.DadosEmissor.ModoGerencial Then pgNotaModelo2.Visible = False
        CriaEstruturaGrid()
        CarregaPedidosPendentes()
        CarregaEntregadores()
        CarregaQtdCupomEmitido()
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub

    Private Sub frm_delivery_expedicao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Keys are ignored while the form is disabled, so a dispatch cannot be started again while
        ' one is being processed.
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.T And e.Modifiers = Keys.Control Then

            ' Ctrl+T depends only on EmissaoModelo2, not on ModoGerencial. Inside GravaEntregador
            ' the model-2 branch is checked before the ModoGerencial jump.
            If ConfiguracaoSistema.DadosEmissor.EmissaoModelo2 Then
                GravaEntregador(True)
            End If

        End If
        If e.KeyCode = Keys.F5 Then
            GravaEntregador()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub
    Private Sub grdControlEntregador_DoubleClick(sender As Object, e As EventArgs) Handles grdControlEntregador.DoubleClick
        GravaEntregador()
    End Sub

    Private Sub grdControlEntregador_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlEntregador.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaEntregador()
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GravaEntregador()
    End Sub

    Private Sub txtNumeroPedido_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            GravaEntregador()
        End If
    End Sub

    Private Sub txtNumeroPedido_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' The typed character is replaced by whatever SomenteNumeros returns for this key event.
        e.KeyChar = SomenteNumeros(e)
    End Sub


    Private Sub btnExpedir_Click(sender As Object, e As EventArgs)
        GravaEntregador()
    End Sub

    Private Sub grdControlPedidos_DoubleClick(sender As Object, e As EventArgs) Handles grdControlPedidos.DoubleClick
        GravaEntregador()
    End Sub

    Private Sub grdControlPedidos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPedidos.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaEntregador()
        End If
    End Sub

    ''' <summary>
    ''' Clicking an order refreshes its receipt history, and the KeyUp handler below does the same
    ''' after the Up or Down key moves the focus.
    ''' </summary>
    Private Sub grdControlPedidos_Click(sender As Object, e As EventArgs) Handles grdControlPedidos.Click
        CarregaQtdCupomEmitido()
    End Sub

    Private Sub grdControlPedidos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlPedidos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaQtdCupomEmitido()
        End If
    End Sub

    Private Sub btnNotaModelo2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNotaModelo2.ItemClick
        GravaEntregador(True)
    End Sub

End Class
