' Runs the start-up checks of a point-of-sale terminal before any sales screen opens. The form's
' load starts a timer, and the first tick picks a check by the configured fiscal emitter: ECF
' printer, SAT, NFC-e or ticket office. Each check talks to the device or to the local manager
' service through shared module routines and globals. It then hands over to the open-cashier
' lookup, which reads gw_abertura_caixa and opens the sales, cashier-opening or closing form.
' Fatal failures end the whole application through VoltaTela or End instead of returning to a
' caller, and flags such as AuteracaoCombo, NFCeAtivo and ModoContingenciaEcf are shared state
' read and written here.
Imports System.IO
Imports System.Math
Imports MySql.Data.MySqlClient
Public Class frm_checagemecf

    ''' <summary>
    ''' Re-enables the form and then ends the whole process with End, so no caller resumes after it
    ''' and the Exit Sub written after each call is never reached.
    ''' </summary>
    Sub VoltaTela()
        Me.Enabled = True
        End
    End Sub

    ''' <summary>
    ''' Full ECF start-up sequence: TEF activation, then model and file checks, serial match against
    ''' the database, clock tolerance, management reports, printer state and payment forms, ending
    ''' at the open-cashier lookup.
    ''' </summary>
    Private Sub ChecagemEcf() 'Rotina de Checagem
        Try
            ' Stopped first so the tick cannot fire again while the message boxes and DoEvents
            ' calls below pump messages.
            tmrecf.Enabled = False

            If TefHabilitado = "1" Then
                prgbar.Text = "Checando Tef Aguarde..."
                Me.Text = "Checando Tef Aguarde..."
                TefOperacoes("ATIVACAO", "")
            End If


            ' Each flag accepts either "1" or "SIM"; when any of the three modules is on, every
            ' printer step is skipped and control falls through to GeraContingencia.
            If ModuloCartaoLancamento = "1" Or ModuloCartaoLancamento = "SIM" Or _
               ModuloMesaLancamento = "1" Or ModuloMesaLancamento = "SIM" Or _
               ModuloTerminalDeliveryLancamento = "1" Or ModuloTerminalDeliveryLancamento = "SIM" _
            Then
                'Este bloco não faz Checagem do Ecf
            Else
                prgbar.Text = "Aguarde..."


                If ModeloImpressoraFiscal = "" Then
                    MsgBox("O Modelo do Ecf não foi preenchido,operação cancelada!", vbCritical, "Cydarel")
                    VoltaTela()
                    Exit Sub
                End If

                ' The auxiliary file must sit in the executable's folder, Application.StartupPath.
                If Not IO.File.Exists(Application.StartupPath & "\GwEcfAux.ecf") Then
                    MsgBox("Arquivo auxiliar do Ecf não foi encontrado!", vbCritical, "Cydarel")
                    VoltaTela()
                    Exit Sub
                End If

                Dim StrNumeroSerieRegistrado = ""
                Dim DataEcf As Date
                Dim DataPc As Date
                Dim Diferencia As TimeSpan
                Dim StrDataEcf As String
                Dim StrStatusEcf As String
                Dim StrRetornoArredondamento As String
                Dim Retorno As String
                StrNumeroSerieRegistrado = ""
                ' Reads the serial registered for this cash register; If(NumeroCaixa, "") turns a
                ' Nothing register number into an empty string before escaping.
                Sql = "select numero_serie_ecf from gw_config_cx where numero_caixa='" & MySqlHelper.EscapeString(If(NumeroCaixa, "")) & "'"
                ' RealizaConecaoMysql leaves the result in the shared reader RsTabela, which is
                ' closed on both branches before anything else runs; only the first matching row
                ' is read.
                RealizaConecaoMysql(Sql)
                If RsTabela.HasRows Then
                    RsTabela.Read()
                    StrNumeroSerieRegistrado = RsTabela!numero_serie_ecf
                Else : RsTabela.Close() : MsgBox("Não foi possível selecionar o numero de série do ecf,operação cancelada!", vbCritical, "Cydarel") : VoltaTela() : Exit Sub
                End If
                RsTabela.Close()

                lblstatus.Caption = "Configurando Ecf"
                ' Configure, activate and read the serial are checked in this order, and a failed
                ' configuration or serial read ends the application.
                If Not EcfConfiguraImpressora() Then
                    MsgBox("Não foi possível configurar o ecf,operção cancelada!", vbCritical, "Cydarel")
                    VoltaTela()
                    Exit Sub
                End If
                Application.DoEvents()
                ' Reset on each run so contingency mode is set only when activation fails below.
                ModoContingenciaEcf = False
                lblstatus.Caption = "Ativando Ecf " & EcfBase.ModeloStr & " Porta: " & StrPortaEcf
                If Not EcfAtiva() Then
                    ' The default button is No. No still sets contingency mode but then ends the
                    ' application; Yes skips every remaining printer step and jumps to
                    ' GeraContingencia with contingency mode on.
                    If MsgBox("Erro na comunicação com a impressora fiscal:" & vbNewLine & _
              "Você deseja abrir o sistema em modo de Contingência?" & vbNewLine & vbNewLine & _
              "Se caso você escolher SIM observer o texto abaixo da Portaria CAT-55 de 14/07/98:" & vbNewLine & vbNewLine & _
              "Artigo 19 – Na impossibilidade de uso de ECF, por falta de energia elétrica ou em decorrência de" & vbNewLine & _
              "outro motivo que impeça utilização simultânea de todos os equipamentos, os documentos fiscais serão" & vbNewLine & _
              "emitidos por outro meio, inclusive o manual, e deverão ser registrados no ECF, tão logo normalizada" & vbNewLine & _
              "a situação pelo valor total dos documentos emitidos no período, respeitada a situação tributária de " & vbNewLine & _
              "cada operação ou prestação, devendo ainda, a ocorrência ser registrada, pelo usuário do equipamento," & vbNewLine & _
              "no Livro de Utilização de Documentos Fiscais e Termos de Ocorrências (RUDFTO), modelo 6. Portaria CAT-55/98" & vbNewLine & _
              "Fundamento: artigo 19 da Portaria CAT-55/98, na redação da Portaria CAT-58/99 e artigo132-A do RICMS/00.", vbYesNo + vbDefaultButton2, "Cydarel") = MsgBoxResult.No Then
                        ModoContingenciaEcf = True
                        VoltaTela()
                    Else
                        ModoContingenciaEcf = True
                        GoTo GeraContingencia
                    End If
                End If
                Application.DoEvents()
                lblstatus.Caption = "Numero de Série Ecf"
                If Not EcfNumeroSerie() Then
                    MsgBox("Não foi possível conectar no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno & vbNewLine & "operação cancelada!", vbCritical, "Cydarel") : VoltaTela() : Exit Sub
                Else
                    lblstatus.Caption = "Numero de Série Ecf: " & NumeroSerieEcf & " Porta: " & EcfBase.Device.Porta
                    Application.DoEvents()
                    ' Exact string comparison: a serial that differs from the stored one only in
                    ' spaces or case still cancels start-up.
                    If NumeroSerieEcf <> StrNumeroSerieRegistrado Then
                        MsgBox("O numero de série registrado não coíncide com o numero de série da impressora fiscal,operação cancelada!", vbCritical, "Cydarel") : VoltaTela() : Exit Sub
                    End If
                    Application.DoEvents()
                    'Obtendo Data do Ecf
                    lblstatus.Caption = "Obtendo Data Ecf..."

                    StrDataEcf = EcfDataHora()
                    ' IsDate guards the implicit string-to-Date conversion done on the next lines.
                    If Not IsDate(StrDataEcf) Then
                        MsgBox("Não foi possível obter a data e hora do ecf,operação cancelada!", vbCritical, "Cydarel") : VoltaTela() : Exit Sub
                    End If
                    DataEcf = StrDataEcf
                    DataPc = Now()
                    'Verficando data do ecf com a database
                    Diferencia = DataPc.Subtract(DataEcf)
                    ' Tolerance is 15 minutes either way. For example, PC 10:20 and ECF 10:00 give
                    ' +20 minutes and cancel, while a 10-minute difference in either direction
                    ' passes.
                    If Diferencia.TotalMinutes > 15 Or Diferencia.TotalMinutes < -15 Then
                        ' The "00" format rounds the minutes and keeps the sign, so -20.4 is shown
                        ' as -20.
                        MsgBox("Existe uma diferença entre o relógio do ECF e o do Computador necessário ajusta-lo para o mesmo horário!." & vbNewLine & "Diferença de: " & Diferencia.TotalMinutes.ToString("00") & "minutos" & vbNewLine & "Hora Ecf: " & DataEcf & vbNewLine & "Hora Computador: " & DataPc & vbNewLine & "Tolerância Maxima de 15 minutos" & vbNewLine & "operação cancelada!", vbCritical, "Cydarel") : VoltaTela() : Exit Sub
                    End If
                    Application.DoEvents()

                    lblstatus.Caption = "Relatório Gerencial..."

                    'Gravando Relatorio Gerencial
                    Retorno = EcfRelatorioGerencial("Produtos")
                    Application.DoEvents()
                    Retorno = EcfRelatorioGerencial("Tef")

                    lblstatus.Caption = "Carregando Indice Relatório Gerencial..."
                    Application.DoEvents()
                    EcfAcharIndiceRelatorioGerencial()

                    ' When VerificarReducaoZ is set, a report with index
                    ' NumeroRelatorioGerencialProduto is opened and closed once; the flag is
                    ' cleared afterwards whatever the outcome.
                    If VerificarReducaoZ Then
                        If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                            EcfRelatorioFecha()
                        Else
                        End If
                    End If

                    VerificarReducaoZ = False
                    'Fim da Rotina Gerendais

                    'Desbloqueando Impressora Ecf
                    EcfLiberacao(True)
                    'Veridicando o Estado da Impressora
                    StrStatusEcf = EcfEstado()
                    ' EcfEstado returns the text "True" on success; any other text is shown as the
                    ' error and ends the application.
                    If StrStatusEcf <> "True" Then
                        MsgBox("Ocorreu um  error no retorno do ecf segue o retorno:" & vbNewLine & StrStatusEcf & vbNewLine & "Operação cancelada!", vbCritical, "Cydarel") : VoltaTela() : Exit Sub
                    End If
                    Application.DoEvents()
                    lblstatus.Caption = "Obtendo Formas de Pagamento..."


                    StrRetornoArredondamento = EcfGravaFormaPagamento() 'Forma de Pagamento
                    ' Unlike the earlier steps, a payment-form failure only shows the message, and
                    ' start-up continues to the cashier lookup.
                    If StrRetornoArredondamento <> "True" Then : MsgBox("Ocorreu um  error no retorno do ecf segue o retorno:" & vbNewLine & StrRetornoArredondamento & vbNewLine & "Operação cancelada!", vbCritical, "Cydarel") : End If
                End If
            End If
' Reached by the normal path, by the module skip and by the contingency GoTo. When AuteracaoCombo
' is set, the flag is cleared and the form just closes without the cashier lookup.
GeraContingencia:
            If Not AuteracaoCombo Then
                VerificaCaixaAberto()
            Else
                AuteracaoCombo = False
                Me.Close()
            End If
        Catch ex As Exception
            ' Errors are logged through GravaErroGeral with the VB Err values and the exception,
            ' and the form is left open.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' SAT or NFC-e check through the local manager service; failures here only show a message, and
    ''' control ends at FimChecagem unless an exception is raised.
    ''' </summary>
    Private Sub ChecagemSat()
        Try
            tmrecf.Enabled = False
            ' In management mode nothing is checked; only the titles change before falling through
            ' to FimChecagem.
            If ConfiguracaoSistema.DadosEmissor.ModoGerencial Then
                'Esta rotina devera executar ações do ecf
                prgbar.Text = "Modo Gerencial..."
                Me.Text = "Modo Gerencial..."
            Else

                ' Same module skip as the ECF check, but placed before TEF activation, so TEF is
                ' not activated when one of these modules is on.
                If ModuloCartaoLancamento = "1" Or ModuloCartaoLancamento = "SIM" Or _
                    ModuloMesaLancamento = "1" Or ModuloMesaLancamento = "SIM" Or _
                    ModuloTerminalDeliveryLancamento = "1" Or ModuloTerminalDeliveryLancamento = "SIM" _
                    Then
                    'Este bloco não faz Checagem do Ecf
                    GoTo FimChecagem
                End If
                If TefHabilitado = "1" Then
                    prgbar.Text = "Checando Tef Aguarde..."
                    Me.Text = "Checando Tef Aguarde..."
                    TefOperacoes("ATIVACAO", "")
                End If
                If NFCeAtivo Then
                    Me.Text = "Checando Certificado..."
                Else
                    Me.Text = "Checando Sat..."
                End If

                Application.DoEvents()
                ' First confirms that the manager program answers PROGRAMA ABERTO; only then is
                ' the certificate (NFC-e) or the SAT operational state queried.
                If Not SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=PROGRAMA ABERTO&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 5, "PROGRAMA ABERTO", "PROGRAMA ABERTO") Then
                    MsgBox("O Gerenciador Cydarel Sat não esta aberto!", vbCritical, "Cydarel")
                Else
                    If NFCeAtivo Then
                        If Not SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=ATIVA CERTIFICADO&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 10, "ATIVA CERTIFICADO", "MENU FISCAL CONSULTA") Then
                            MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbNewLine & SatMensagemOperacao, vbCritical, "Cydarel")
                        End If
                    Else
                        If Not SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=CONSULTA OPERACIONAL SAT&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 10, "CONSULTA OPERACIONAL SAT", "MENU FISCAL CONSULTA") Then
                            MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbNewLine & SatMensagemOperacao, vbCritical, "Cydarel")
                        Else
                            ' The serial request runs only after the operational query succeeds,
                            ' and its own result is not acted on.
                            If Not SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=OBTER NUMERO SERIE SAT&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 10, "OBTER NUMERO SERIE SAT", "MENU FISCAL CONSULTA") Then
                            End If
                        End If
                    End If
                End If

            End If
FimChecagem:
            ' Both branches close this form; the cashier lookup runs first unless AuteracaoCombo
            ' was set, which is cleared here.
            If Not AuteracaoCombo Then
                VerificaCaixaAberto()
                Me.Close()
            Else
                AuteracaoCombo = False
                Me.Close()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs once, because the timer is disabled at the start of the tick and again inside the ECF
    ''' and SAT checks.
    ''' </summary>
    Private Sub tmrecf_Tick(sender As Object, e As EventArgs) Handles tmrecf.Tick
        Try
            tmrecf.Enabled = False
            If ConfiguracaoSistema.DadosEmissor.ModoGerencial Then
                ChecagemSat()
            Else
                ' A ticket-office install overrides the configured emitter, so it always reaches
                ' ChecagemBilheteria through the SAT SP case.
                If ModuloBilheteiro = "SIM" Then ModeloEmissorCupomFiscal = "SAT SP"
                ' Any other emitter value matches no case: no check runs and the form stays open
                ' with the timer stopped.
                Select Case ModeloEmissorCupomFiscal
                    Case "NFCE"
                        NFCeAtivo = True
                        ChecagemSat()
                    Case "ECF"
                        ChecagemEcf()
                    Case "SAT SP"
                        If ModuloBilheteiro = "SIM" Then
                            ChecagemBilheteria()
                        Else
                            ChecagemSat()
                        End If
                    Case "BILHETERIA"
                        ChecagemBilheteria()

                End Select
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Ticket-office check asks the manager only whether it is open, without the sector parameter,
    ''' and goes on to the same close-and-lookup ending even when the manager does not answer.
    ''' </summary>
    Private Sub ChecagemBilheteria()
        Try
            Me.Text = "Checando Servidor Rps Bilheteria..."
            Application.DoEvents()
            If Not SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=PROGRAMA ABERTO", True, "OK", True, True, 5, "PROGRAMA ABERTO", "PROGRAMA ABERTO") Then
                MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbNewLine & SatMensagemOperacao, vbCritical, "Cydarel")
            End If
            If Not AuteracaoCombo Then
                VerificaCaixaAberto()
                Me.Close()
            Else
                AuteracaoCombo = False
                Me.Close()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Finds the open session for this store and register and opens the matching sales form, or the
    ''' cashier-opening form when none is open.
    ''' </summary>
    Private Sub VerificaCaixaAberto() 'Verifica se caixa esta aberto
        Try

            ' This skip tests the card flag for "1" or "SIM" and the table flag only for "1", not
            ' the delivery-terminal flag. These installs get placeholder session values (sequence
            ' and id "0", today's date, empty period) and the counter-sales form as a modal
            ' dialog.
            If ModuloCartaoLancamento = "1" Or ModuloCartaoLancamento = "SIM" Or ModuloMesaLancamento = "1" Then
                'Este bloco não faz Checagem do Ecf
                NumeroSequencialCaixaFechamento = "0"
                ' The date is built as day/month/year without zero padding before FormataDataMysql
                ' converts it.
                DataBaseMovimentoCaixa = FormataDataMysql(Now.Day & "/" & Now.Month & "/" & Now.Year)
                NumeroFechamentoCaixa = "0"
                PeriodoCaixa = ""
                Me.Close()
                frm_vendas_balcao.ShowDialog()
                Exit Sub
            End If
            ' fechado=0 selects sessions not yet closed; only the first row read is used.
            Sql = "select * from gw_abertura_caixa where idloja='" & MySqlHelper.EscapeString(If(Idloja, "")) & "' and numero_caixa='" & MySqlHelper.EscapeString(If(NumeroCaixa, "")) & "' and fechado=0"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows Then
                RsTabela.Read()
                NumeroSequencialCaixaFechamento = RsTabela("sequencia_cx")
                DataBaseMovimentoCaixa = FormataDataMysql(RsTabela("data_base"))
                NumeroFechamentoCaixa = RsTabela("id")
                PeriodoCaixa = RsTabela("periodo")

                Dim Diferenciadata As String
                ' With these flags the result is tested as a number: 1 or more leads to the
                ' over-24-hours prompt, and a non-numeric result skips the prompt. The second
                ' call, with all flags False, builds the text shown in the message.
                Diferenciadata = CalcularDiferencaDatas(RsTabela("datahoraabertura"), Date.Now, False, False, True, False)
                If IsNumeric(Diferenciadata) Then
                    If Diferenciadata >= 1 Then
                        If MsgBox("Sr(a) " & NomeUsuarioAbertura & "," & vbNewLine & "Este caixa esta a mais de 24 horas aberto (" & CalcularDiferencaDatas(RsTabela("datahoraabertura"), Date.Now, False, False, False, False) & ") será necessário realizar o seu fechamento deseja realizar agora?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then
                            FormPrincipalVendas = "fechamento_caixa"

                            ' Every outcome of this prompt ends the application with End, either
                            ' after the closing form returns or after a refusal message, so
                            ' start-up continues only in a new run.
                            If VerificaAcessoPerfil(PerfildoOperadorLogado) Then
                                frm_fechamento_caixa.ShowDialog()
                                End
                            Else
                                MsgBox("O sistema não poderá ser iniciado sem antes ser fechado o caixa!", vbCritical, "Cydarel")
                                End
                            End If
                        Else
                            MsgBox("O sistema não poderá ser iniciado sem antes ser fechado o caixa!", vbCritical, "Cydarel")
                            End
                        End If
                    End If
                End If
                RsTabela.Close()
                Me.Close()
                ' ModuloVendaGeral picks the sales form, which is shown modeless after this form
                ' closes.
                If ModuloVendaGeral = "DELIVERY" Then
                    frm_vendas_delivery.Show()
                ElseIf ModuloVendaGeral = "BILHETERIA" Then
                    frm_bilheteiro_venda.Show()
                Else
                    Me.Close()
                    frm_vendas_balcao.Show()
                End If
            Else
                RsTabela.Close()
                Me.Close()
                ' With no open session, the cashier-opening form is shown modally.
                frm_vendas_aberturacx.ShowDialog()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_checagemecf_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Enabled = True
            ' Starting the timer instead of checking here lets the form finish loading and appear
            ' before the checks run; the empty catch swallows any error.
            tmrecf.Enabled = True
        Catch ex As Exception

        End Try
    End Sub
End Class
