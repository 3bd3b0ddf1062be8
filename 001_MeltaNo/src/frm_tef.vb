Imports ACBrFramework.TEFD
Imports ACBrFramework.ECF
Imports System.Threading
''' <summary>
''' Form that runs one TEF card operation, chosen by TefParametroOperacao, and then closes itself.
''' Load enables the timer. The first tick calls EfetuaOperacaoTef, which configures the ACBr
''' component and starts the sale, standalone charge, card cancellation or admin request. The
''' component's event handlers below update the labels, answer ECF commands, print receipts and
''' write results to MySQL. Results are passed back only through the shared TefPagamentoConcluido
''' and TefMensagemRetorno.
''' </summary>
Public Class frm_tef

    ''' <summary>
    ''' Amount already paid by TEF for the current row. It is reset to 0 before each CRT, returned
    ''' for TipoUltimoPagamento and subtracted in InfPagtoEntrada.
    ''' </summary>
    Private ValorPagoTef As Decimal = 0
    ''' <summary>
    ''' Amount of the payment row being charged. OnInfoECF reports it once on InfPagtoEntrada and
    ''' then zeroes it, after which INTPT answers Erro.
    ''' </summary>
    Private ValorTotalPagamento As Decimal = 0
    ''' <summary>
    ''' Id of the gw_caixa_detalha or gw_tef_avulso row in progress. Every UPDATE done after
    ''' confirmation, exclusion or cancellation filters on this id.
    ''' </summary>
    Private TefIdPagamento As String = ""
    Private ValorPagamento As Decimal = 0
    ''' <summary>
    ''' Two-state marker for customer receipts. Empty means the next matching print call is only
    ''' recorded as "ENTROU" and prints nothing. Non-empty means the next call prints two copies and
    ''' clears the marker again.
    ''' </summary>
    Private ComprovanteCliente As String = ""
    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below bind to this component's events.
    ''' </summary>
    Public WithEvents TefAcbr As New ACBrFramework.TEFD.ACBrTEFD

    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()
        ' Replacing the WithEvents field moves the handlers to this new instance, so only its
        ' events reach the form.
        TefAcbr = New ACBrFramework.TEFD.ACBrTEFD
        ' Adicione qualquer inicialização após a chamada InitializeComponent() .
    End Sub


    ''' <summary>
    ''' Sets up and activates the configured gateway. On any exception it returns False and leaves
    ''' the message in TefMensagemRetorno, so EfetuaOperacaoTef can show it and close.
    ''' </summary>
    Private Function IniciaTef() As Boolean

        Try
            TefAcbr.EsperaSleep = 250
            TefAcbr.AutoAtivar = True
            ' Both automatic steps are off because EfetuaOperacaoTef calls FinalizarCupom and
            ' ImprimirTransacoesPendentes itself after each successful CRT.
            TefAcbr.AutoEfetuarPagamento = False 'IMPRIME CUPOM E FINALIZA AUTOMATICAMENTE SE = TRUE NA ESCOLHA DA FINALIZACAO
            TefAcbr.AutoFinalizarCupom = False
            TefAcbr.CHQEmGerencial = False
            ' Allows the loop in EfetuaOperacaoTef to run one CRT per payment row for the same
            ' order.
            TefAcbr.MultiplosCartoes = True


            TefAcbr.ArqLOG = Application.StartupPath + "\TEF_log.txt"
            TefAcbr.Identificacao.SoftwareHouse = "NOME FANTASIA"
            TefAcbr.Identificacao.RazaoSocial = "RAZÃO SOCIAL"
            TefAcbr.Identificacao.NomeAplicacao = "TesteACBrTEF"
            TefAcbr.Identificacao.VersaoAplicacao = "1.0"


            ' Only TefDial and Auttar are handled; any other TefModelo value falls back to
            ' TefDial. In each case the gateway is enabled, then initialized, then given an
            ' EsperaSTS of 7.
            Select Case TefModelo
                Case TefTipo.TefDial '1 TefDial
                    TefAcbr.TEFDial.Habilitado = True
                    TefAcbr.Initializar(TefModelo)
                    TefAcbr.TEFDial.EsperaSTS = 7
                Case TefTipo.TefAuttar
                    TefAcbr.TEFAuttar.Habilitado = True
                    TefAcbr.Initializar(TefTipo.TefAuttar)
                    TefAcbr.TEFAuttar.EsperaSTS = 7
                Case Else
                    TefAcbr.TEFDial.Habilitado = True
                    TefAcbr.Initializar(TefTipo.TefDial)
                    TefAcbr.TEFDial.EsperaSTS = 7
            End Select

            Return True
        Catch ex As Exception
            TefMensagemRetorno = ex.Message
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Load only resets the labels and state and starts the timer. The TEF work begins on the first
    ''' Tick, after Load has finished and the form is on screen.
    ''' </summary>
    Private Sub frm_tef_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.Enabled = True
        lblresposta.Text = "Aguardando Tef..."
        lblmsgcliente.Text = ""
        ValorPagamento = 0
        ComprovanteCliente = ""
        tmrtef.Enabled = True
    End Sub


    ''' <summary>
    ''' Routes each message request from the component to lblresposta, lblmsgcliente or a Yes/No
    ''' box. Every branch sets ModalResult so the component can continue. DoEvents forces a repaint
    ''' because this runs while the operation is still in progress.
    ''' </summary>
    Public Sub TefAcbr_OnExibeMsg(sender As Object, e As ExibeMensagemEventArgs) Handles TefAcbr.OnExibeMensagem

        Try
            Select Case e.Operacao
                Case OperacaoMensagem.ExibirTextoCaixa
                    lblresposta.Text = e.Mensagem
                    ' Shows the text in red, repaints, holds it for 700 ms, then turns it back to
                    ' black, so the operator sees a brief highlight.
                    lblresposta.Appearance.ForeColor = Color.Red
                    My.Application.DoEvents()
                    e.ModalResult = ModalResult.OK
                    Thread.Sleep(700)
                    lblresposta.Appearance.ForeColor = Color.Black
                    Exit Select

                Case OperacaoMensagem.PerguntaCaixa
                    ' This is the only case that waits for the operator; the answer goes back as
                    ' Yes or No.
                    If MessageBox.Show(e.Mensagem, Text, MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                        e.ModalResult = ModalResult.Yes
                    Else
                        e.ModalResult = ModalResult.No
                    End If
                    Exit Select

                Case OperacaoMensagem.MostrarMensagemPinPad
                    lblresposta.Text = e.Mensagem
                    lblresposta.Appearance.ForeColor = Color.Green
                    e.ModalResult = ModalResult.OK
                    My.Application.DoEvents()
                    Exit Select

                Case OperacaoMensagem.RemoverMensagemPinPad
                    lblresposta.Appearance.ForeColor = Color.Black

                    lblresposta.Text = ""
                    e.ModalResult = ModalResult.OK
                    My.Application.DoEvents()
                    Exit Select

                Case OperacaoMensagem.ExibirMensagemCliente
                    lblmsgcliente.Text = e.Mensagem
                    e.ModalResult = ModalResult.OK
                    My.Application.DoEvents()
                    Exit Select

                Case OperacaoMensagem.RemoverMensagemCliente
                    lblmsgcliente.Text = ""
                    e.ModalResult = ModalResult.OK
                    My.Application.DoEvents()
                    Exit Select

                ' Operator confirmations are acknowledged automatically with OK. In ECF mode there
                ' is an extra 500 ms pause so the text stays visible.
                Case OperacaoMensagem.OperadorConfirmarInformacao
                    lblmsgcliente.Text = e.Mensagem
                    My.Application.DoEvents()
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        Thread.Sleep(500)
                    End If

                    e.ModalResult = ModalResult.OK
                    Exit Select

                Case Else
                    e.ModalResult = ModalResult.OK
                    Exit Select

            End Select
        Catch ex As Exception
            ' Exceptions are not rethrown. They become the returned message and mark the payment
            ' as not concluded.
            TefMensagemRetorno = ex.Message
            TefPagamentoConcluido = False
        End Try
    End Sub

    ''' <summary>
    ''' Opening a linked coupon: without an ECF there is nothing to open, so success is reported.
    ''' With an ECF, gerencial report 0 is opened instead. RetornoECF becomes False only on an
    ''' exception.
    ''' </summary>
    Public Sub TefAcbr_OnComandaECFAbreVinculado(sender As Object, e As ComandaECFAbreVinculadoEventArgs) Handles TefAcbr.OnComandaECFAbreVinculado
        Try


            If ModeloEmissorCupomFiscal <> "ECF" Then
                e.RetornoECF = True
                Return
            End If

            EcfBase.AbreRelatorioGerencial(0)
            e.RetornoECF = True
        Catch ex As Exception
            e.RetornoECF = False
            TefMensagemRetorno = ex.Message
            TefPagamentoConcluido = False
        End Try

    End Sub
    ''' <summary>
    ''' Prints a receipt image. Without an ECF, lines go to ImpressaoGeralNaoFiscal under a number
    ''' from GeraNumeroImpressao; with an ECF, they go to the report or linked coupon below. For
    ''' VENDA and TEF AVULSO, the first call only sets the marker, and the second prints two copies
    ''' and clears it. Example: call 1 sees "" and stores "ENTROU" without printing; call 2 prints
    ''' copy 1 and copy 2, each with its own number, and resets the marker to "".
    ''' </summary>
    Public Sub TefAcbr_OnComandaECFImprimeVia(sender As Object, e As ComandaECFImprimeViaEventArgs) Handles TefAcbr.OnComandaECFImprimeVia

        Try


            If ModeloEmissorCupomFiscal <> "ECF" Then
                Dim numeroimpressao As String = ""
                Select Case TefParametroOperacao
                    Case "VENDA", "TEF AVULSO"
                        If ComprovanteCliente = "" Then
                            ComprovanteCliente = "ENTROU"
                        Else
                            ' Each of the two copies gets a fresh print number.
                            For y = 1 To 2

                                numeroimpressao = GeraNumeroImpressao()
                                For i = 0 To e.ImagemComprovante.Count() - 1
                                    ' The third argument is True only for the last line. A blank
                                    ' line is sent as a single space. For a 3-line image the flags
                                    ' are False, False, True.
                                    If i = e.ImagemComprovante.Count() - 1 Then
                                        If e.ImagemComprovante(i).ToString() <> "" Then
                                            ImpressaoGeralNaoFiscal(numeroimpressao, e.ImagemComprovante(i).ToString() + vbCrLf, True)
                                        Else
                                            ImpressaoGeralNaoFiscal(numeroimpressao, " ", True)
                                        End If

                                    Else
                                        If e.ImagemComprovante(i).ToString() <> "" Then
                                            ImpressaoGeralNaoFiscal(numeroimpressao, e.ImagemComprovante(i).ToString() + vbCrLf, False)
                                        Else
                                            ImpressaoGeralNaoFiscal(numeroimpressao, " ", False)
                                        End If

                                    End If

                                Next
                            Next
                            ComprovanteCliente = ""
                        End If

                    ' Any other operation, such as ADM or EXCLUIR CARTAO, prints every receipt
                    ' once with no skip.
                    Case Else

                        numeroimpressao = GeraNumeroImpressao()
                        For i = 0 To e.ImagemComprovante.Count() - 1
                            If i = e.ImagemComprovante.Count() - 1 Then
                                If e.ImagemComprovante(i).ToString() <> "" Then
                                    ImpressaoGeralNaoFiscal(numeroimpressao, e.ImagemComprovante(i).ToString() + vbCrLf, True)
                                Else
                                    ImpressaoGeralNaoFiscal(numeroimpressao, " ", True)
                                End If

                            Else
                                If e.ImagemComprovante(i).ToString() <> "" Then
                                    ImpressaoGeralNaoFiscal(numeroimpressao, e.ImagemComprovante(i).ToString() + vbCrLf, False)
                                Else
                                    ImpressaoGeralNaoFiscal(numeroimpressao, " ", False)
                                End If

                            End If

                        Next

                End Select

                e.RetornoECF = True
                Return
            End If

            'imprimir via cliente
            Select Case e.TipoRelatorio
                Case TipoRelatorio.Gerencial
                    EcfBase.LinhaRelatorioGerencial(e.ImagemComprovante, 0)

                Case TipoRelatorio.ComprovanteNaoFiscal
                    If ComprovanteCliente = "" Then
                        ComprovanteCliente = "ENTROU"
                    Else
                        For y = 1 To 2
                            EcfBase.LinhaCupomVinculado(e.ImagemComprovante)
                            ' Between the two copies the report is closed and gerencial report
                            ' NumeroRelatorioGerencialTef is reopened, so each copy is a separate
                            ' document.
                            If y = 1 Then
                                EcfBase.FechaRelatorio()
                                EcfBase.AbreRelatorioGerencial(NumeroRelatorioGerencialTef)
                            End If
                        Next
                        ComprovanteCliente = ""
                    End If


            End Select

            ' Other TipoRelatorio values print nothing but still report success.
            e.RetornoECF = True

        Catch ex As Exception
            TefMensagemRetorno = ex.Message
            TefPagamentoConcluido = False
        End Try

    End Sub

    ''' <summary>
    ''' Subtotal and payment commands send nothing to the printer and report success in both ECF and
    ''' non-ECF mode.
    ''' </summary>
    Public Sub TefAcbr_OnComandaECFSubtotaliza(sender As Object, e As ComandaECFSubtotalizaEventArgs) Handles TefAcbr.OnComandaECFSubtotaliza

        If ModeloEmissorCupomFiscal <> "ECF" Then
            e.RetornoECF = True
            Return
        End If

        e.RetornoECF = True

    End Sub
    Public Sub TefAcbr_OnComandaECFPagamento(sender As Object, e As ComandaECFPagamentoEventArgs) Handles TefAcbr.OnComandaECFPagamento
        If ModeloEmissorCupomFiscal <> "ECF" Then
            e.RetornoECF = True
            Return
        End If
        e.RetornoECF = True

    End Sub
    ''' <summary>
    ''' Generic ECF command. Without an ECF, every operation is acknowledged with success and
    ''' nothing is done. With an ECF, each operation maps to an EcfBase call. CancelaItemVendido and
    ''' Desbloqueia still do nothing but report success.
    ''' </summary>
    Private Sub TefAcbr_OnComandaECF(sender As Object, e As ComandaECFEventArgs) Handles TefAcbr.OnComandaECF

        Try

            If ModeloEmissorCupomFiscal <> "ECF" Then
                Select Case e.Operacao
                    Case OperacaoECF.Subtotaliza

                    Case OperacaoECF.AbreRelatorioGerencial

                    Case OperacaoECF.CancelaItemVendido

                    Case OperacaoECF.Desbloqueia

                    Case OperacaoECF.FechaRelatorio, OperacaoECF.FechaVinculado


                    Case OperacaoECF.CancelaUltimaTransacao

                    Case OperacaoECF.FechaCupom

                End Select

                e.RetornoECF = True
                Return
            End If

            Select Case e.Operacao
                Case OperacaoECF.Subtotaliza
                    EcfBase.SubtotalizaCupom(0, "")

                Case OperacaoECF.AbreRelatorioGerencial
                    EcfBase.AbreRelatorioGerencial(0)

                Case OperacaoECF.CancelaItemVendido

                Case OperacaoECF.Desbloqueia


                Case OperacaoECF.FechaRelatorio, OperacaoECF.FechaVinculado
                    EcfBase.FechaRelatorio()

                Case OperacaoECF.CancelaUltimaTransacao
                    ' The cancel and close calls depend on the printer state: an open non-fiscal
                    ' document uses the NaoFiscal calls, and anything else is treated as a fiscal
                    ' coupon.
                    If EcfBase.Estado = EstadoECF.NaoFiscal Then
                        EcfBase.CancelaNaoFiscal()
                    Else
                        EcfBase.CancelaCupom()
                    End If

                Case OperacaoECF.FechaCupom
                    If EcfBase.Estado = EstadoECF.NaoFiscal Then
                        EcfBase.FechaNaoFiscal("", 0)
                    Else
                        EcfBase.FechaCupom("OBG VOLTE SEMPRE!")
                    End If
            End Select

            e.RetornoECF = True
        Catch ex As Exception
            TefMensagemRetorno = ex.Message
            TefPagamentoConcluido = False
            ' False tells the component that the printer command failed.
            e.RetornoECF = False
        End Try

    End Sub


    ''' <summary>
    ''' Answers the component's information queries from the two amount fields. The ECF and non-ECF
    ''' branches answer identically.
    ''' </summary>
    Private Sub TefAcbr_OnInfoECF(sender As Object, e As InfoECFEventArgs) Handles TefAcbr.OnInfoECF
        Try

            If ModeloEmissorCupomFiscal <> "ECF" Then

                Select Case e.Operacao
                    Case InfoECF.InfPagtoEntrada
                        ' Example: a 150.00 row with ValorPagoTef 0 returns 150.00 on the first
                        ' query. ValorTotalPagamento then becomes 0, so a repeated query returns 0
                        ' and INTPT answers Erro.
                        e.Value = ValorTotalPagamento - ValorPagoTef
                        ValorTotalPagamento = ValorTotalPagamento - ValorTotalPagamento
                        Exit Select
                    Case InfoECF.INTPT
                        ' INTPT answers OK only while an amount is still pending.
                        If ValorTotalPagamento > 0 Then
                            e.RetornoECF = RetornoECF.OK
                        Else
                            e.RetornoECF = RetornoECF.Erro
                        End If
                        Exit Select
                    Case InfoECF.TipoUltimoPagamento
                        e.Value = ValorPagoTef
                        Exit Select

                End Select


                Return
            End If

            Select Case e.Operacao
                Case InfoECF.InfPagtoEntrada
                    e.Value = ValorTotalPagamento - ValorPagoTef
                    ValorTotalPagamento = ValorTotalPagamento - ValorTotalPagamento
                    Exit Select
                Case InfoECF.INTPT
                    If ValorTotalPagamento > 0 Then
                        e.RetornoECF = RetornoECF.OK
                    Else
                        e.RetornoECF = RetornoECF.Erro
                    End If
                    Exit Select
                Case InfoECF.TipoUltimoPagamento
                    e.Value = ValorPagoTef
                    Exit Select

            End Select
        Catch ex As Exception
            TefMensagemRetorno = ex.Message
            TefPagamentoConcluido = False

        End Try


    End Sub


    ''' <summary>
    ''' Brings the form back to the front after the gateway's own window. Tratado tells the
    ''' component the action was handled.
    ''' </summary>
    Private Sub TefAcbr_OnRestauraFocoAplicacao(sender As Object, e As ExecutaAcaoEventArgs) Handles TefAcbr.OnRestauraFocoAplicacao

        Me.Activate()
        Me.Focus()
        e.Tratado = True

    End Sub

    ''' <summary>
    ''' Shows the response-file state in lblresposta; states not listed leave the text unchanged.
    ''' </summary>
    Private Sub TefAcbr_OnMudaEstadoResp(sender As Object, e As MudaEstadoRespEventArgs) Handles TefAcbr.OnMudaEstadoResp

        Select Case e.EstadoResp
            Case RespEstado.Nenhum
                lblresposta.Text = "Nenhum..."
            Case RespEstado.Aguardando
                lblresposta.Text = "Aguardando..."
            Case RespEstado.Processando
                lblresposta.Text = "Processando..."
            Case RespEstado.Concluido
                lblresposta.Text = "Concluída..."
        End Select
    End Sub

    ''' <summary>
    ''' Shows the request state in the group caption, with unknown states shown as "Diversos...".
    ''' DoEvents runs first so the caption change repaints during the operation.
    ''' </summary>
    Private Sub TefAcbr_OnMudaEstadoReq(sender As Object, e As MudaEstadoReqEventArgs) Handles TefAcbr.OnMudaEstadoReq

        My.Application.DoEvents()

        Select Case e.EstadoReq
            Case ReqEstado.Nenhum
                GroupControl1.Text = "Nenhum..."
            Case ReqEstado.Iniciando
                GroupControl1.Text = "Iniciando..."
            Case ReqEstado.Operando
                GroupControl1.Text = "Criando Arquivo..."
            Case ReqEstado.Aguardando
                GroupControl1.Text = "Aguardando Resposta..."
            Case ReqEstado.Conferindo
                GroupControl1.Text = "Conferindo Resposta..."
            Case ReqEstado.Finalizada
                GroupControl1.Text = "Finalizada..."
            Case Else
                GroupControl1.Text = "Diversos..."
        End Select
    End Sub

    ''' <summary>
    ''' Reports the keyboard-clear action as handled without doing anything.
    ''' </summary>
    Private Sub TefAcbr_OnLimpaTeclado(sender As Object, e As ExecutaAcaoEventArgs) Handles TefAcbr.OnLimpaTeclado

        e.Tratado = True
    End Sub

    ''' <summary>
    ''' After confirmation, each pending response has its three date-time strings normalized and its
    ''' data written to row TefIdPagamento. The table and columns depend on the operation. VENDA,
    ''' TEF AVULSO and EXCLUIR CARTAO mark the payment concluded; any other operation marks it not
    ''' concluded.
    ''' </summary>
    Private Sub TefAcbr_OnDepoisConfirmarTransacoes(sender As Object, e As DepoisConfirmarTransacoesEventArgs) Handles TefAcbr.OnDepoisConfirmarTransacoes

        Dim hostdataretorno As String = ""
        Dim localdataretoorno As String = ""
        Dim comprovantedataretorno As String = ""

        Try
            Select Case TefParametroOperacao
                Case "VENDA", "TEF AVULSO", "EXCLUIR CARTAO"
                    For Each respTef As Resp In e.RespostasPendentes
                        'data hora POS
                        comprovantedataretorno = Replace(respTef.DataHoraTransacaoComprovante, "#", "")
                        comprovantedataretorno = Replace(comprovantedataretorno, "AM", "")
                        comprovantedataretorno = Replace(comprovantedataretorno, "PM", "")
                        comprovantedataretorno = FormataDataHoraMysql(comprovantedataretorno)

                        'data hora HOST
                        hostdataretorno = Replace(respTef.DataHoraTransacaoHost, "#", "")
                        hostdataretorno = Replace(hostdataretorno, "AM", "")
                        hostdataretorno = Replace(hostdataretorno, "PM", "")
                        hostdataretorno = FormataDataHoraMysql(hostdataretorno)

                        'data hora local transação
                        localdataretoorno = Replace(respTef.DataHoraTransacaoLocal, "#", "")
                        localdataretoorno = Replace(localdataretoorno, "AM", "")
                        localdataretoorno = Replace(localdataretoorno, "PM", "")
                        localdataretoorno = FormataDataHoraMysql(localdataretoorno)

                        ' Every response in the loop writes to the same row id, so when there are
                        ' several responses the last one's values remain. Debito is stored as 0
                        ' only for the string "False", and as 1 otherwise. A non-numeric
                        ' DocumentoVinculado is stored as 0.
                        If TefParametroOperacao = "VENDA" Then
                            RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set tef=1,tef_CodigoAutorizacaoTransacao='" & TextoSql(respTef.CodigoAutorizacaoTransacao) & "',tef_CodigoRedeAutorizada='" & TextoSql(respTef.CodigoRedeAutorizada) & "',tef_DataHoraTransacaoComprovante='" & TextoSql(comprovantedataretorno) & "',tef_DataHoraTransacaoHost='" & TextoSql(hostdataretorno) & "',tef_DataHoraTransacaoLocal='" & TextoSql(localdataretoorno) & "',tef_Debito='" & IIf(respTef.Debito = "False", "0", "1") & "',tef_Desconto='" & TextoSql(respTef.Desconto) & "',tef_DocumentoVinculado='" & TextoSql(IIf(IsNumeric(respTef.DocumentoVinculado), respTef.DocumentoVinculado, "0")) & "',tef_Finalizacao='" & TextoSql(respTef.Finalizacao) & "',tef_NomeAdministradora='" & TextoSql(respTef.NomeAdministradora) & "',tef_NSU='" & TextoSql(respTef.NSU) & "',tef_Rede='" & TextoSql(respTef.Rede) & "' where id='" & TextoSql(TefIdPagamento) & "'", 1, 30, True)

                        ElseIf TefParametroOperacao = "TEF AVULSO" Then
                            RealizaConecaoMysqlDinamicaDataTable("update gw_tef_avulso set tef=1,tef_CodigoAutorizacaoTransacao='" & TextoSql(respTef.CodigoAutorizacaoTransacao) & "',tef_CodigoRedeAutorizada='" & TextoSql(respTef.CodigoRedeAutorizada) & "',tef_DataHoraTransacaoComprovante='" & TextoSql(comprovantedataretorno) & "',tef_DataHoraTransacaoHost='" & TextoSql(hostdataretorno) & "',tef_DataHoraTransacaoLocal='" & TextoSql(localdataretoorno) & "',tef_Debito='" & IIf(respTef.Debito = "False", "0", "1") & "',tef_Desconto='" & TextoSql(respTef.Desconto) & "',tef_DocumentoVinculado='" & TextoSql(IIf(IsNumeric(respTef.DocumentoVinculado), respTef.DocumentoVinculado, "0")) & "',tef_Finalizacao='" & TextoSql(respTef.Finalizacao) & "',tef_NomeAdministradora='" & TextoSql(respTef.NomeAdministradora) & "',tef_NSU='" & TextoSql(respTef.NSU) & "',tef_Rede='" & TextoSql(respTef.Rede) & "' where id='" & TextoSql(TefIdPagamento) & "'", 1, 30, True)

                        ElseIf TefParametroOperacao = "EXCLUIR CARTAO" Then
                            ' EXCLUIR CARTAO flags the standalone row as excluded and stores the
                            ' authorization code, or 0 if it is non-numeric, plus the network
                            ' code.
                            RealizaConecaoMysqlDinamicaDataTable("update gw_tef_avulso set excluido=1,tef_CodigoAutorizacaoTransacao='" & TextoSql(IIf(Not IsNumeric(respTef.CodigoAutorizacaoTransacao), "0", respTef.CodigoAutorizacaoTransacao)) & "',tef_CodigoRedeAutorizada='" & TextoSql(respTef.CodigoRedeAutorizada) & "' where id='" & TextoSql(TefIdPagamento) & "'", 1, 30, True)
                        End If
                    Next

                    TefPagamentoConcluido = True
                Case Else
                    TefPagamentoConcluido = False
            End Select
        Catch ex As Exception
            TefMensagemRetorno = ex.Message
            TefPagamentoConcluido = False
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string. MySqlHelper.EscapeString then escapes
    ''' the value for use inside the single-quoted literals of the SQL strings above.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

    ''' <summary>
    ''' A cancelled transaction always leaves the payment not concluded.
    ''' </summary>
    Private Sub TefAcbr_OnDepoisCancelarTransacoes(sender As Object, e As DepoisCancelarTransacoesEventArgs) Handles TefAcbr.OnDepoisCancelarTransacoes
        TefPagamentoConcluido = False
    End Sub
    ''' <summary>
    ''' Reports the mouse and keyboard block as handled without blocking anything.
    ''' </summary>
    Private Sub TefAcbr_OnBloqueiaMouseTeclado(sender As Object, e As BloqueiaMouseTecladoEventArgs) Handles TefAcbr.OnBloqueiaMouseTeclado

        e.Tratado = True
    End Sub

    Private Sub TefAcbr_OnAntesFinalizarRequisicao(sender As Object, e As AntesFinalizarRequisicaoEventArgs) Handles TefAcbr.OnAntesFinalizarRequisicao

    End Sub

    ''' <summary>
    ''' Before a cancellation, the row is reset to tef=0. The table is gw_tef_avulso for TEF AVULSO
    ''' and gw_caixa_detalha for every other operation. Database errors are swallowed, and the
    ''' result is still not concluded.
    ''' </summary>
    Private Sub TefAcbr_OnAntesCancelarTransacao(sender As Object, e As AntesCancelarTransacaoEventArgs) Handles TefAcbr.OnAntesCancelarTransacao
        Try
            RealizaConecaoMysqlDinamicaDataTable("update " + IIf(TefParametroOperacao = "TEF AVULSO", "gw_tef_avulso", "gw_caixa_detalha") + " set tef=0 where id='" + TextoSql(TefIdPagamento) + "'", 1, 30, True)
            TefPagamentoConcluido = False
        Catch ex As Exception
            TefPagamentoConcluido = False
        End Try
    End Sub
    Private Sub TefAcbr_OnAguardaResp(sender As Object, e As AguardaRespEventArgs) Handles TefAcbr.OnAguardaResp

    End Sub

    ''' <summary>
    ''' The timer is disabled first so the operation runs only once, on the UI thread.
    ''' </summary>
    Private Sub tmrtef_Tick(sender As System.Object, e As System.EventArgs) Handles tmrtef.Tick
        tmrtef.Enabled = False

        EfetuaOperacaoTef()

    End Sub

    ''' <summary>
    ''' Runs the selected operation. Every path ends in Me.Close(), and the caller reads the outcome
    ''' from TefPagamentoConcluido and TefMensagemRetorno.
    ''' </summary>
    Private Sub EfetuaOperacaoTef()


        Try

            If Not IniciaTef() Then
                lblresposta.Text = TefMensagemRetorno
                Me.Close()
                Return
            End If

            Dim dt As New DataTable
            Dim ind As Integer

            Dim ValorTef As Decimal

            Select Case TefParametroOperacao

                ' Finds the non-excluded standalone row, then cancels it with CNC using the
                ' network, NSU, host date-time and amount saved at confirmation. Success is not
                ' set here; it is left to the confirmation and cancellation callbacks.
                Case "EXCLUIR CARTAO"
                    dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_tef_avulso where excluido=0 and id='" & TefNumeroPedidoBaixa & "'", 1, 30, True)
                    If dt.Rows.Count > 0 Then
                        ValorTef = dt.Rows(0)("valor")
                        TefIdPagamento = dt.Rows(0)("id")

                        If TefAcbr.CNC(dt.Rows(0)("tef_rede"), dt.Rows(0)("tef_nsu"), dt.Rows(0)("tef_DataHoraTransacaoHost"), ValorTef) Then
                            Me.Close()

                        Else
                            TefPagamentoConcluido = False
                            Me.Close()

                        End If
                    Else
                        Me.Close()

                    End If

                ' IniciaTef has already run with AutoAtivar on, so activation needs nothing more
                ' than closing.
                Case "ATIVACAO"
                    Me.Close()
                Case "ADM"

                    TefAcbr.ADM(TefModelo)
                    Me.Close()

                ' Loads the rows still pending TEF (tef=0). TEF AVULSO takes all standalone rows
                ' for this store, register and closing. VENDA takes the order's CREDITO, DEBITO
                ' and TICKET rows. Each row is then charged with its own CRT, in id order for
                ' standalone rows.
                Case "VENDA", "TEF AVULSO"
                    TefPagamentoConcluido = False
                    ComprovanteCliente = ""
                    ValorPagamento = 0

                    If TefParametroOperacao = "TEF AVULSO" Then
                        dt = RealizaConecaoMysqlDinamicaDataTable("select id,valor from gw_tef_avulso where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and numero_caixa='" & MdlLicenca.NumeroCaixa & "' and numero_fechamento='" & NumeroFechamentoCaixa & "' and tef=0 order by id asc", 1, 30, True)
                    Else
                        dt = RealizaConecaoMysqlDinamicaDataTable("select id,valor from gw_caixa_detalha where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and numero_pedido='" & TefNumeroPedidoBaixa & "' and tef=0 and (tipo='CREDITO' or tipo='DEBITO' or tipo='TICKET')", 1, 30, True)
                    End If

                    ValorPagoTef = 0
                    ValorTotalPagamento = 0
                    If dt.Rows.Count > 0 Then

                        ' Example: rows of 100 and 50 give CRT(100), finalize and print, then
                        ' CRT(50). If the second CRT fails, the form closes with
                        ' TefPagamentoConcluido False even though the first row may already be
                        ' recorded with tef=1.
                        For ind = 0 To dt.Rows.Count - 1

                            lblresposta.Text = "Aguardando Tef"
                            My.Application.DoEvents()

                            ' These fields must be set before CRT, because OnInfoECF,
                            ' OnDepoisConfirmarTransacoes and the print handlers read them while
                            ' CRT runs.
                            TefIdPagamento = dt.Rows(ind)("id")
                            ValorPagoTef = 0
                            ValorTotalPagamento = dt.Rows(ind)("valor")
                            ValorPagamento = dt.Rows(ind)("valor")


                            ' The document number is the ECF's COO in ECF mode and the order
                            ' number otherwise.
                            If TefAcbr.CRT(ValorPagamento, "02", IIf(ModeloEmissorCupomFiscal = "ECF", EcfBase.NumCOO, TefNumeroPedidoBaixa), 0) Then
                                ' Finalizing and printing pending transactions triggers the print
                                ' handlers. Clearing the marker makes the next row start again
                                ' with skip-first.
                                TefAcbr.FinalizarCupom(True)
                                TefAcbr.ImprimirTransacoesPendentes()
                                ComprovanteCliente = ""
                            Else
                                TefPagamentoConcluido = False
                                Me.Close()
                                Exit Sub
                            End If

                        Next
                        Me.Close()

                    Else
                        ' With no pending rows, nothing is charged and the result is not
                        ' concluded.
                        TefPagamentoConcluido = False
                        Me.Close()
                    End If

            End Select

        Catch ex As Exception
            ' Any exception is shown for 500 ms, reported through TefMensagemRetorno, and the form
            ' closes as not concluded.
            TefPagamentoConcluido = False
            TefMensagemRetorno = ex.Message
            lblresposta.Text = TefMensagemRetorno
            Thread.Sleep(500)
            Me.Close()
        End Try
    End Sub

End Class
