' Drives a fiscal printer through the module-wide ACBrFramework ECF component: configuring and
' activating it, reading its state and counters, registering payment methods and reports, and
' issuing a full fiscal coupon from an order stored in MySQL. Most wrappers turn on the device
' first if it is inactive. They return True or False and leave the printer's error text in
' EcfMensagemErroRetorno, where callers and EcfEnviaMsgUsuario read it. EcfEmiteCupomFiscal is the
' main path. It activates, clears any pending error state, reads the COO, opens the coupon, sells
' items in two passes, adds a service line, subtotals, pays each tender and closes with the
' assembled footer. Printer events only raise flags such as VerificarReducaoZ and EcfSemPapel,
' which later code can poll.
Imports MySql.Data.MySqlClient

Partial Module mdlecf
    ''' <summary>
    ''' The single printer component shared by every routine here; WithEvents is what lets the
    ''' Handles clauses below receive its state and paper events.
    ''' </summary>
    Public WithEvents EcfBase As New ACBrFramework.ECF.ACBrECF
    ''' <summary>
    ''' Set by the state-change handler when the printer reports that a Z reduction is required; no
    ''' code in this module clears it, so once True it stays True.
    ''' </summary>
    Public VerificarReducaoZ As Boolean = False
    Public NumeroSerieEcf As String
    Public ModoContingenciaEcf As Boolean = False
    Public EcfMensagemErroRetorno As String
    ''' <summary>
    ''' Shared string slots that several routines fill as side effects. For example, EcfNumeroCOO
    ''' and EcfObterDadosEcf both write CooInicialEcf, so whichever ran last decides its value.
    ''' </summary>
    Public CooInicialEcf, StrStatusEcf, NumeroCupomFiscalEmitido, EmitidoEcf, EcfnumeroSequencial, EcfModeloEcfNfe, EcfModeloEcf, EcfNumeroCCF, NumeroRelatorioGerencialTef, NumeroRelatorioGerencialProduto, NumeroCupomCancelamento As String
    ''' <summary>
    ''' Raised by both paper events. No code in this module resets it, so a caller that polls it
    ''' must clear it itself.
    ''' </summary>
    Public EcfSemPapel As Boolean = False
    ''' <summary>
    ''' Reacts to state changes pushed by the component. Only the RequerZ state has an effect
    ''' (raising VerificarReducaoZ); every other listed state is accepted and ignored.
    ''' </summary>
    Public Sub EcfBase_OnChangeEstado(ByVal sender As Object, ByVal e As ACBrFramework.ECF.ChangeEstadoEventArgs) Handles EcfBase.OnChangeEstado
        Try
            Select Case e.EstadoAtual
                Case ACBrFramework.ECF.EstadoECF.Bloqueada
                Case ACBrFramework.ECF.EstadoECF.Desconhecido
                Case ACBrFramework.ECF.EstadoECF.Livre
                Case ACBrFramework.ECF.EstadoECF.NaoFiscal
                Case ACBrFramework.ECF.EstadoECF.NaoInicializada
                Case ACBrFramework.ECF.EstadoECF.Pagamento
                Case ACBrFramework.ECF.EstadoECF.Relatorio
                Case ACBrFramework.ECF.EstadoECF.RequerX
                Case ACBrFramework.ECF.EstadoECF.RequerZ
                    VerificarReducaoZ = True
                Case ACBrFramework.ECF.EstadoECF.Venda
            End Select
        Catch ex As Exception
            EcfMensagemErroRetorno = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Low-paper warning from the printer; it is recorded in the same flag as the out-of-paper
    ''' error, so the flag alone cannot tell the two apart.
    ''' </summary>
    Public Sub EcfBase_OnMsgPoucoPapel(ByVal sender As Object, ByVal e As System.EventArgs) Handles EcfBase.OnMsgPoucoPapel
        Try
            EcfSemPapel = True
        Catch ex As Exception
            EcfMensagemErroRetorno = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Out-of-paper error from the printer; it sets the same flag as the low-paper warning above.
    ''' </summary>
    Public Sub EcfBase_OnErrorSemPapel(ByVal sender As Object, ByVal e As System.EventArgs) Handles EcfBase.OnErrorSemPapel
        Try
            EcfSemPapel = True
        Catch ex As Exception
            EcfMensagemErroRetorno = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Translates the configured model text in ModeloImpressoraFiscal into an ACBr protocol, then
    ''' sets port, speed and timing on EcfBase. Call it before EcfAtiva, because the component
    ''' connects using whatever these properties hold. Several different configured names share one
    ''' protocol. For example, "URANO 2", "DATAREGIS", "ELGIN 3" and "TERMOPRINTER" all map to
    ''' FiscNET.
    ''' </summary>
    Public Function EcfConfiguraImpressora() As Boolean
        Try
            Dim Modelo As ACBrFramework.ECF.ModeloECF
            ' Matching is exact and case-sensitive, so a name with a different case or trailing
            ' spaces falls into Case Else.
            Select Case ModeloImpressoraFiscal
                Case "EPSON", "EPSON TM-T81"
                    Modelo = ACBrFramework.ECF.ModeloECF.Epson
                Case "BEMATECH 1", "BEMATECH MP2100 FI"
                    Modelo = ACBrFramework.ECF.ModeloECF.Bematech
                Case "BEMATECH 2"
                    Modelo = ACBrFramework.ECF.ModeloECF.EscECF
                Case "SWEDA"
                    Modelo = ACBrFramework.ECF.ModeloECF.Sweda
                Case "DARUMA"
                    Modelo = ACBrFramework.ECF.ModeloECF.Daruma
                Case "URANO 1"
                    Modelo = ACBrFramework.ECF.ModeloECF.Urano
                Case "URANO 2"
                    Modelo = ACBrFramework.ECF.ModeloECF.FiscNET
                Case "DATAREGIS"
                    Modelo = ACBrFramework.ECF.ModeloECF.FiscNET
                Case "ELGIN 1"
                    Modelo = ACBrFramework.ECF.ModeloECF.Schalter
                Case "ELGIN 2"
                    Modelo = ACBrFramework.ECF.ModeloECF.Mecaf
                Case "ELGIN 3"
                    Modelo = ACBrFramework.ECF.ModeloECF.FiscNET
                Case "TERMOPRINTER"
                    Modelo = ACBrFramework.ECF.ModeloECF.FiscNET
                Case "PROTOCOLO FISCNET"
                    Modelo = ACBrFramework.ECF.ModeloECF.FiscNET
                Case "PROTOCOLO MECAF"
                    Modelo = ACBrFramework.ECF.ModeloECF.Mecaf
                Case "PROTOCOLO SWEDASTX"
                    Modelo = ACBrFramework.ECF.ModeloECF.SwedaSTX
                Case "PROTOCOLO ESCECF"
                    Modelo = ACBrFramework.ECF.ModeloECF.EscECF
                ' An unrecognised name still configures the device, using the same protocol as the
                ' first case, and warns the user, so the function returns True even here.
                Case Else
                    Modelo = ACBrFramework.ECF.ModeloECF.Epson
                    MsgBox("Não foi possível selecionar o modelo do ecf, Verifique nas Configurações", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cydarel")
            End Select
            With EcfBase
                .Modelo = Modelo
                .Device.Porta = PortaSerialImpressoraFiscal
                ' A non-numeric speed setting falls back to 9600. For example, "" or "auto" gives
                ' 9600, while "115200" is used as given.
                .Device.Baud = IIf(IsNumeric(VelocidadeImpressoraFiscal) = True, VelocidadeImpressoraFiscal, "9600")
                ' A one-unit timeout with retries off and no pause between commands makes a
                ' failing command raise quickly rather than wait.
                .Device.TimeOut = 1
                .Retentar = False
                .IntervaloAposComando = 0
                .ArredondaItemMFD = False
                .ConfigBarras.LarguraLinha = 4
                .ConfigBarras.MostrarCodigo = False
            End With
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Connects the device only if it is not already active. Any failure from Ativar becomes False
    ''' with the error text kept for the caller.
    ''' </summary>
    Public Function EcfAtiva() As Boolean
        Try
            If EcfBase.Ativo = False Then
                EcfBase.Ativar()
            End If
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads the serial number into NumeroSerieEcf. On failure the field keeps its previous value
    ''' and only the error text changes.
    ''' </summary>
    Public Function EcfNumeroSerie() As Boolean
        Try
            If EcfBase.Ativo = False Then
                EcfBase.Ativar()
            End If
            NumeroSerieEcf = EcfBase.NumSerie
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns an untyped value: the printer's date and time on success, or the error description
    ''' string on failure. Callers must check the type before using it as a date.
    ''' </summary>
    Public Function EcfDataHora()
        Try
            If EcfBase.Ativo = False Then
                EcfBase.Ativar()
            End If
            Return EcfBase.DataHora
        Catch ex As Exception
            Return Err.Description
        End Try
    End Function
    ''' <summary>
    ''' Unlike EcfEstado, this does not activate the device first. The current state is turned into
    ''' a message, and "True" (as a string) means the printer is free. Two states are resolved on
    ''' the spot: RequerX prints an X reading, and RequerZ asks the user whether to print the Z
    ''' reduction.
    ''' </summary>
    Public Function EcfEstadoPuro() As String
        Try
            Select Case EcfBase.Estado
                Case ACBrFramework.ECF.EstadoECF.Bloqueada
                    Return "Redução Z já emitida, bloqueada até as 00:00"
                Case ACBrFramework.ECF.EstadoECF.Desconhecido
                    Return "Porta aberta, mas estado ainda não definido"
                Case ACBrFramework.ECF.EstadoECF.Livre
                    Return "True"
                Case ACBrFramework.ECF.EstadoECF.NaoFiscal
                    Return "NAO FISCAL"
                Case ACBrFramework.ECF.EstadoECF.NaoInicializada
                    Return " Porta Serial ainda não foi aberta"
                Case ACBrFramework.ECF.EstadoECF.Pagamento
                    Return "Iniciado Fechamento de Cupom com Formas Pagamento pode ou não ter efetuado o 1º pagamento. Não pode mais vender itens, ou alterar Sub-total"
                Case ACBrFramework.ECF.EstadoECF.Relatorio
                    Return "Imprimindo Cupom Fiscal Vinculado ou Relatório Gerencial"
                ' Prints the pending X reading right away, after letting the UI repaint. The
                ' return is the Boolean True, which VB turns into the string "True" for this
                ' String function.
                Case ACBrFramework.ECF.EstadoECF.RequerX
                    My.Application.DoEvents()
                    EcfBase.LeituraX()
                    Return True
                ' The prompt's default button is No. Declining returns a text message, so the
                ' caller sees a non-"True" result; accepting prints the Z reduction and reports
                ' the printer as free.
                Case ACBrFramework.ECF.EstadoECF.RequerZ
                    If MsgBox("Existe uma redução Z pendente, você deseja realizar a emissão agora?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                        Return "Redução Z do dia anterior ainda não foi emitida."
                    Else
                        My.Application.DoEvents()
                        EcfBase.ReducaoZ()
                        Return "True"
                    End If
                Case ACBrFramework.ECF.EstadoECF.Venda
                    Return "VENDA"
                Case Else
                    Return "RETORNO DESCONHECIDO"
            End Select
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return EcfMensagemErroRetorno
        End Try
    End Function
    ''' <summary>
    ''' Any error reading the flag is treated as low paper (True), so callers err toward warning the
    ''' user.
    ''' </summary>
    Public Function EcfPoucoPapel() As Boolean
        Try
            Return EcfBase.PoucoPapel
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Activates the device first, then maps the state like EcfEstadoPuro, but returns an untyped
    ''' result. Ready states return the Boolean True, while other states return descriptive strings.
    ''' Unlike EcfEstadoPuro, a pending Z reduction is reported as True without prompting or
    ''' printing.
    ''' </summary>
    Public Function EcfEstado()
        Try
            If EcfBase.Ativo = False Then
                EcfBase.Ativar()
            End If
            Select Case EcfBase.Estado
                Case ACBrFramework.ECF.EstadoECF.Bloqueada
                    Return "Redução Z já emitida, bloqueada até as 00:00"
                Case ACBrFramework.ECF.EstadoECF.Desconhecido
                    Return "Porta aberta, mas estado ainda não definido"
                Case ACBrFramework.ECF.EstadoECF.Livre
                    Return True
                Case ACBrFramework.ECF.EstadoECF.NaoFiscal
                    Return "NAO FISCAL"
                Case ACBrFramework.ECF.EstadoECF.NaoInicializada
                    Return " Porta Serial ainda não foi aberta"
                Case ACBrFramework.ECF.EstadoECF.Pagamento
                    Return "Iniciado Fechamento de Cupom com Formas Pagamento pode ou não ter efetuado o 1º pagamento. Não pode mais vender itens, ou alterar Sub-total"
                Case ACBrFramework.ECF.EstadoECF.Relatorio
                    Return "Imprimindo Cupom Fiscal Vinculado ou Relatório Gerencial"
                Case ACBrFramework.ECF.EstadoECF.RequerX
                    My.Application.DoEvents()
                    EcfBase.LeituraX()
                    Return True
                ' A required Z reduction counts as usable here; VerificarReducaoZ is the separate
                ' signal that one is pending.
                Case ACBrFramework.ECF.EstadoECF.RequerZ
                    Return True
                Case ACBrFramework.ECF.EstadoECF.Venda
                    Return "VENDA"
                Case Else
                    Return "RETORNO DESCONHECIDO"
            End Select
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return EcfMensagemErroRetorno
        End Try
    End Function
    ''' <summary>
    ''' Asks the component to correct any pending error state on the printer, activating it first.
    ''' </summary>
    Public Function EcfLiberacao(Optional EmitirReducao As Boolean = True) As Boolean
        Try
            If EcfBase.Ativo = False Then
                EcfBase.Ativar()
            End If
            EmitirReducao = False
            EcfBase.CorrigeEstadoErro(EmitirReducao)
            Return True
        Catch ex As Exception
            ' Errors are sorted by message text. A "not online" message built from the current
            ' model name, or the fixed not-online text of one model, returns False; other unknown
            ' errors also return False.
            EcfMensagemErroRetorno = Err.Description
            If InStr(EcfMensagemErroRetorno, "Impressora " & EcfBase.ModeloStr & " não está em linha") > 0 Then
                Return False
            ElseIf EcfMensagemErroRetorno = "Impressora Daruma não está em linha" Then
                Return False
            ElseIf InStr(EcfMensagemErroRetorno, "Disk Full") > 0 Then
                EcfMensagemErroRetorno = "POUCA OU FALTA DE BOBINA"
                Return True
            Else
                Return False
            End If
        End Try
    End Function
    ''' <summary>
    ''' Makes sure the six payment methods used by the sales flow exist on the printer. Each is
    ''' looked up by description and programmed only when the lookup returns Nothing, so repeated
    ''' calls do not create duplicates.
    ''' </summary>
    Public Function EcfGravaFormaPagamento()
        Try
            If EcfBase.Ativo = False Then
                EcfBase.Ativar()
            End If
            ' One variable is reused for each lookup, since only its Nothing-ness matters.
            Dim FpgCreditoCNet As ACBrFramework.ECF.FormaPagamento = EcfBase.AchaFPGDescricao("Dinheiro", True, True)
            If IsNothing(FpgCreditoCNet) = True Then
                EcfBase.ProgramaFormaPagamento("Dinheiro", False, "")
            End If
            FpgCreditoCNet = EcfBase.AchaFPGDescricao("Cheque", True, True)
            If IsNothing(FpgCreditoCNet) = True Then
                EcfBase.ProgramaFormaPagamento("Cheque", False, "")
            End If
            FpgCreditoCNet = EcfBase.AchaFPGDescricao("Cartao", True, True)
            If IsNothing(FpgCreditoCNet) = True Then
                EcfBase.ProgramaFormaPagamento("Cartao", False, "")
            End If
            FpgCreditoCNet = EcfBase.AchaFPGDescricao("Ticket", True, True)
            If IsNothing(FpgCreditoCNet) = True Then
                EcfBase.ProgramaFormaPagamento("Ticket", False, "")
            End If
            FpgCreditoCNet = EcfBase.AchaFPGDescricao("Pendura", True, True)
            If IsNothing(FpgCreditoCNet) = True Then
                EcfBase.ProgramaFormaPagamento("Pendura", False, "")
            End If
            FpgCreditoCNet = EcfBase.AchaFPGDescricao("Cortesia", True, True)
            If IsNothing(FpgCreditoCNet) = True Then
                EcfBase.ProgramaFormaPagamento("Cortesia", False, "")
            End If
            Return True
        Catch ex As Exception
            ' The function is untyped, so a failure returns the error text rather than False.
            ' Callers must compare the result with True rather than test it as a Boolean.
            Return Err.Description
        End Try
    End Function
    ''' <summary>
    ''' Registers a management report with the given description on the printer, activating it
    ''' first.
    ''' </summary>
    Public Function EcfRelatorioGerencial(StrDescricaoRelatorio As String)
        Try
            If EcfBase.Ativo = False Then
                EcfBase.Ativar()
            End If
            EcfBase.ProgramaRelatoriosGerenciais(StrDescricaoRelatorio, "")
            Return True
        Catch ex As Exception
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Disconnects the component; any error reports False without recording a message.
    ''' </summary>
    Public Function EcfDesativar() As Boolean
        Try
            EcfBase.Desativar()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Opens the cash drawer through the printer when the emitter mode is "ECF", activating it
    ''' first. In any other mode it records a drawer-opening job through GravaImpressaoProducao
    ''' instead. Unlike EcfAbreGaveta, this also activates the device.
    ''' </summary>
    Public Function EcfAberturaGaveta() As Boolean
        Try
            If ModeloEmissorCupomFiscal = "ECF" Then
                If EcfBase.Ativo = False Then
                    EcfBase.Ativar()
                End If
                EcfBase.AbreGaveta()
                Return True
            Else
                GravaImpressaoProducao(NumeroCaixa, Idloja, "GAVETA DINHEIRO", ModuloVendaGeral, "0", "0")
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Records a cash supply (opening change) on the printer. The value is first normalised by
    ''' FormataMoedaBrasil2CasasDecimais before it is sent, and any failure returns False without
    ''' storing a message.
    ''' </summary>
    Public Function EcfAdicionaTroco(ValorTroco As String, Optional ObsTroco As String = "") As Boolean
        Try
            If EcfBase.Ativo = False Then
                EcfBase.Ativar()
            End If
            ValorTroco = FormataMoedaBrasil2CasasDecimais(ValorTroco)
            EcfBase.Suprimento(ValorTroco, ObsTroco, "SUPRIMENTO", "DINHEIRO", 0)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Prints an X reading, activating the device first; errors give False with no message kept.
    ''' </summary>
    Public Function EcfEmitirLeituraX() As Boolean
        Try
            If EcfBase.Ativo = False Then
                EcfBase.Ativar()
            End If
            EcfBase.LeituraX()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same low-paper query as EcfPoucoPapel but activates the device first. Any error, including
    ''' failure to activate, reads as low paper (True).
    ''' </summary>
    Public Function EcfVerificaPapel() As Boolean
        Try
            If EcfBase.Ativo = False Then
                EcfBase.Ativar()
            End If
            Return EcfBase.PoucoPapel
        Catch ex As Exception
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Flags the next sold item to carry the Inmetro legend; it must run before the item is sold,
    ''' which is why the coupon flow calls it before opening the coupon.
    ''' </summary>
    Public Function EcfHabilitaImetro() As Boolean
        Try
            If EcfBase.Ativo = False Then
                EcfBase.Ativar()
            End If
            EcfBase.LegendaInmetroProximoItem()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Switches per-item rounding on the component at runtime, overriding the False set during
    ''' configuration.
    ''' </summary>
    Public Function EcfArrendondamentoProduto(Arredondar As Boolean) As Boolean
        Try
            If EcfBase.Ativo = False Then
                EcfBase.Ativar()
            End If
            EcfBase.ArredondaItemMFD = Arredondar
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Shows the stored printer error to the user, doing nothing when no message was stored. One
    ''' specific print-error code gets its own message about the printer cover; all other texts are
    ''' shown raw.
    ''' </summary>
    Private Sub EcfEnviaMsgUsuario()
        Try
            If IsNothing(EcfMensagemErroRetorno) = False Then
                ' Substring match, so the code text may appear anywhere in the printer's message.
                If InStr(EcfMensagemErroRetorno, "Erro: 0303 - Erro de Impressão.") > 0 Then
                    MsgBox("A tampa da impressora esta levantada,Verifique!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                Else
                    MsgBox("Ocorreu um erro com o ecf Segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sells one item on the open coupon after checking the unit price is numeric and above zero.
    ''' For example, "0" or "abc" is rejected with a message naming the product, and nothing is sent
    ''' to the printer.
    ''' </summary>
    Public Function EcfVendeItem(CodigoProduto As String, DescricaoProduto As String, AliquotaIcms As String, QtdProduto As String, ValorUnitario As String, DescontoPorcentagem As String, UnidadeProduto As String, Optional TipoDesconto As String = "%", Optional DescontoAcrescismo As String = "D", Optional DepartamentoEcf As String = "-1", Optional Pularchecagem As Boolean = False) As Boolean
        Try
            ' Clears the shared error text so that a later False from this call carries only this
            ' call's message.
            EcfMensagemErroRetorno = ""
            If EcfAtiva() = False Then
                EcfEnviaMsgUsuario()
                Return False
            End If
            ' The check runs after activation, so an invalid price still connects the device
            ' first.
            If IsNumeric(ValorUnitario) = False Then
                EcfMensagemErroRetorno = "Valor Unitário inválido, no produto: " & DescricaoProduto
                Return False
            End If
            If CDbl(ValorUnitario) <= 0 Then
                EcfMensagemErroRetorno = "Valor Unitário inválido, no produto: " & DescricaoProduto
                Return False
            End If

            EcfBase.VendeItem(CodigoProduto, DescricaoProduto, AliquotaIcms, QtdProduto, ValorUnitario, DescontoPorcentagem, UnidadeProduto, TipoDesconto, DescontoAcrescismo, DepartamentoEcf)
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Applies a discount or surcharge to a sold item by its sequence number. The third argument
    ''' "$" makes the value an amount rather than a percentage, and the caller passes "D" or "A" to
    ''' choose discount or surcharge.
    ''' </summary>
    Public Function EcfIncluiAcrescimoDesconto(StrValorDesconto As String, tipodescontoAcrescimo As String, ItemProduto As Integer) As Boolean
        Try
            EcfBase.DescontoAcrescimoItemAnterior(StrValorDesconto, tipodescontoAcrescimo, "$", ItemProduto)
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Issues a complete fiscal coupon for one order. The steps run in a fixed order: activate,
    ''' clear the error state, read the COO, set the Inmetro legend, open the coupon, read counters,
    ''' sell items, add the service line, subtotal, pay each tender and close with footer messages.
    ''' ModuloBaixa chooses which table the items come from, while ModuloVendaGeral decides whether
    ''' a service charge applies. Any failure returns False, usually after a dialog showing
    ''' EcfMensagemErroRetorno.
    ''' </summary>
    Public Function EcfEmiteCupomFiscal(NumeroPedidoBaixa As String, ModuloBaixa As String, StrValorServico As String, Optional NomeEntregador As String = "", Optional NumeroControleDelivery As String = "", Optional valorDescontoSubTotal As String = "", Optional divisaoCupom As Boolean = False) As Boolean
        Try
            EcfMensagemErroRetorno = ""
            ' The progress captions on the receipt form are refreshed with DoEvents after each
            ' step so the user can see where a slow printer stops.
            frm_vendas_recebimento.prgbarra.Caption = "Localizando Ecf: " & ModeloImpressoraFiscal & vbCrLf & "Porta: " & PortaSerialImpressoraFiscal
            If EcfAtiva() = False Then
                EcfEnviaMsgUsuario()
                Return False
            End If
            My.Application.DoEvents()
            frm_vendas_recebimento.prgbarra.Caption = "Liberando..."
            ' Clears any leftover error state before the COO is read and the coupon is opened, so
            ' a printer left mid-operation does not block the new coupon.
            If EcfLiberacao(True) = False Then
                EcfEnviaMsgUsuario()
                Return False
            End If
            My.Application.DoEvents()

            frm_vendas_recebimento.prgbarra.Caption = "Obtendo COO..."
            ' Reads the COO before the coupon opens. EcfObterDadosEcf reads it again once the
            ' coupon is open.
            If EcfNumeroCOO() = False Then
                EcfEnviaMsgUsuario()
                Return False
            End If

            My.Application.DoEvents()
            StrStatusEcf = "ECF"

            frm_vendas_recebimento.prgbarra.Caption = "Habilitando Imetro..."
            EcfHabilitaImetro()

            frm_vendas_recebimento.prgbarra.Caption = "Abrindo Cupom Fiscal..."
            My.Application.DoEvents()
            If EcfAbreCupomFiscal() = False Then
                EcfEnviaMsgUsuario()
                Return False
            End If
            frm_vendas_recebimento.prgbarra.Caption = "Obtendo dados do Cupom Fiscal..."
            My.Application.DoEvents()
            EcfObterDadosEcf()
            EcfArrendondamentoProduto(ArredondarValor)
            ' StrSeqItem starts at 1 and counts every item actually sold across both passes,
            ' because the printer numbers coupon items from 1 and the discount call needs that
            ' number.
            Dim NumerocontrolePdv = GeraNumeroRandow(), NumeroRandow = GeraNumeroRandow(), StrCodigoAliquota = "", StrSeqItem = 1, DescontoAcrescimoItem As Double = 0, StrMensagemCupomFiscal = "", StrMensagensCupom = "", dtrg As New DataTable, drg As New DataTable
            Dim strsqlimprimir As String
            ' A missing or non-numeric service value becomes zero, which later skips the service
            ' line.
            If IsNumeric(StrValorServico) = False Then
                StrValorServico = "0"
            End If
            Dim ValorServicoDouble As Double = CDbl(StrValorServico), ValorLanctoServico As Double = 0, ProdutoLancado As Boolean = False
            ' Runs exactly two passes over the order. The first (ProdutoLancado False) uses
            ' grouped queries and sells whole-unit products plus code 9999. The second uses
            ' ungrouped rows and sells only fractional products, one line per stored row. The loop
            ' leaves after the second pass.
            While True
                strsqlimprimir = ""
                ' Each module reads a different table. Only BALCAO and DELIVERY add their order
                ' identifiers to the coupon footer, and they do so in the first pass only.
                Select Case ModuloBaixa
                    Case "BALCAO"
                        If ProdutoLancado = True Then
                            ' Second-pass query without grouping, so each stored row of a
                            ' fractional product is printed with its own quantity.
                            strsqlimprimir = "select unitario,id,qtd,desconto,acrescimo,codigo_produto,total from gw_balcao_temp where excluido=0 and idloja='" & EscapaSql(Idloja) & "' and numero_pedido='" & EscapaSql(NumeroPedidoBaixa) & "' and baixa=0 and total>0 and unitario>0"
                        Else
                            ' Grouping by product merges repeated whole-unit items into one line
                            ' with summed quantity, discount, surcharge and total; the unit price
                            ' is taken from one row of the group.
                            strsqlimprimir = "select unitario,id,sum(qtd) as qtd,sum(desconto) as desconto,sum(acrescimo) as acrescimo,codigo_produto,sum(total) as total from gw_balcao_temp where excluido=0 and idloja='" & EscapaSql(Idloja) & "' and numero_pedido='" & EscapaSql(NumeroPedidoBaixa) & "' and baixa=0 and total>0 and unitario>0 group by codigo_produto"
                            If StrGerarSenhaVendaBalcao = "1" Then
                                StrMensagensCupom = "Pedido: " & NumeroPedidoBaixa & vbCrLf & "SENHA: <e>" & SenhaBalcaoVenda & "</e>"
                            Else
                                StrMensagensCupom = "Pedido: " & NumeroPedidoBaixa
                            End If
                        End If
                    Case "CARTAO", "MESA"
                        Dim StrFiltropesquisacartao As String = ""
                        If ProdutoLancado = True Then
                            ' CARTAO and MESA first try a filter built from the first card number
                            ' shown on the receipt grid. Only when that filter is empty do they
                            ' fall back to the order number on gw_mov_mesas.
                            StrFiltropesquisacartao = PreparaSqlCartaoAgrupado(frm_vendas_recebimento.grdViewCartao.GetRowCellValue(0, "Numero").ToString, " and finalizado=1 and total>0 and unitario>0")
                            If StrFiltropesquisacartao <> "" Then
                                strsqlimprimir = "select unitario,unidade,id,qtd,desconto,acrescimo,codigo_produto,total,servico from gw_mov_mesas where " & StrFiltropesquisacartao
                            Else
                                strsqlimprimir = "select unitario,unidade,id,qtd,desconto,acrescimo,codigo_produto,total,servico from gw_mov_mesas where excluido=0 and idloja='" & EscapaSql(Idloja) & "' and numero_pedido='" & EscapaSql(NumeroPedidoBaixa) & "' and baixa=0 and total>0 and unitario>0"
                            End If
                        Else
                            StrFiltropesquisacartao = PreparaSqlCartaoAgrupado(frm_vendas_recebimento.grdViewCartao.GetRowCellValue(0, "Numero").ToString, " and finalizado=1 and total>0 and unitario>0")
                            If StrFiltropesquisacartao <> "" Then
                                strsqlimprimir = "select unitario,unidade,id,sum(qtd) as qtd,sum(desconto) as desconto,sum(acrescimo) as acrescimo,codigo_produto,sum(total) as total,sum(servico) as servico from gw_mov_mesas where " & StrFiltropesquisacartao & " group by codigo_produto"
                            Else
                                strsqlimprimir = "select unitario,unidade,id,sum(qtd) as qtd,sum(desconto) as desconto,sum(acrescimo) as acrescimo,codigo_produto,sum(total) as total,sum(servico) as servico from gw_mov_mesas where excluido=0 and idloja='" & EscapaSql(Idloja) & "' and numero_pedido='" & EscapaSql(NumeroPedidoBaixa) & "' and baixa=0 and total>0 and unitario>0 group by codigo_produto"
                            End If
                        End If
                    Case "DELIVERY"
                        If ProdutoLancado = True Then
                            strsqlimprimir = "select unitario,id,qtd,desconto,acrescimo,codigo_produto,total_produto as total from gw_pedidodelivery_local where excluido=0 and idloja='" & EscapaSql(Idloja) & "' and numero_controle='" & EscapaSql(NumeroControleDelivery) & "' and baixa=0 and total_produto>0 and unitario>0"
                        Else
                            If StrMensagensCupom <> "" Then
                                StrMensagensCupom &= vbCrLf & "Nº Controle: <e>" & NumeroControleDelivery & "</e>"
                                StrMensagensCupom &= vbCrLf & "Interno: " & NumeroPedidoBaixa
                                StrMensagensCupom &= vbCrLf & "Entregador: " & NomeEntregador
                            Else
                                StrMensagensCupom = "Nº Controle: <e>" & NumeroControleDelivery & "</e>"
                                StrMensagensCupom &= vbCrLf & "Interno: " & NumeroPedidoBaixa
                                StrMensagensCupom &= vbCrLf & "Entregador: " & NomeEntregador
                            End If
                            strsqlimprimir = "select unitario,id,sum(qtd) as qtd,sum(desconto) as desconto,sum(acrescimo) as acrescimo,codigo_produto,sum(total_produto) as total from gw_pedidodelivery_local where excluido=0 and idloja='" & EscapaSql(Idloja) & "' and numero_controle='" & EscapaSql(NumeroControleDelivery) & "' and baixa=0 and total_produto>0 and unitario>0 group by codigo_produto"
                        End If
                End Select
                ' Every pass must return rows. If a pass finds none, the coupon flow stops with a
                ' message even though the coupon is already open on the printer.
                dtrg = RealizaConecaoMysqlDinamicaDataTable(strsqlimprimir, 1, 30, True)
                If dtrg.Rows.Count > 0 Then
                    ' Rows are filtered inside the loop rather than in SQL, calling
                    ' ProdutoEFracionado once per row and pass.
                    For i As Integer = 0 To dtrg.Rows.Count - 1
                        If ProdutoLancado = False Then
                            ' Code 9999 bypasses the fraction check and is sold in the first pass only.
                            If dtrg.Rows(i).Item("codigo_produto") <> "9999" Then
                                If ProdutoEFracionado(dtrg.Rows(i).Item("codigo_produto")) = True Then
                                    Continue For
                                End If
                            End If
                        Else
                            ' In the second pass, code 9999 is always skipped, so the service
                            ' product is never sold twice.
                            If dtrg.Rows(i).Item("codigo_produto") <> "9999" Then
                                If ProdutoEFracionado(dtrg.Rows(i).Item("codigo_produto")) = False Then
                                    Continue For
                                End If
                            Else
                                Continue For
                            End If
                        End If
                        frm_vendas_recebimento.prgbarra.Caption = "Imprimindo Produto: " & dtrg.Rows(i).Item("codigo_produto")
                        My.Application.DoEvents()
                        ' Product details come from the store's catalogue by code. If no match is
                        ' found, the whole coupon is aborted.
                        drg = RealizaConecaoMysqlDinamicaDataTable("select codigo,descricao,alicota,valor_venda,und_venda,tributo from gw_produto where excluido=0 and idloja='" & EscapaSql(Idloja) & "' and codigo='" & EscapaSql(dtrg.Rows(i).Item("codigo_produto")) & "'", 1, 30, True)
                        If drg.Rows.Count > 0 Then
                            ' Converts the product's tax type into the printer's rate code. A
                            ' positive rate is prefixed to it in the call below. For example, rate
                            ' 18 with type "T" gives "18T", while rate 0 with type "F" gives "FF".
                            ' An unlisted type leaves StrCodigoAliquota holding the previous
                            ' item's code.
                            Select Case drg.Rows(0).Item("tributo")
                                Case "I"
                                    StrCodigoAliquota = "II"
                                Case "F"
                                    StrCodigoAliquota = "FF"
                                Case "N"
                                    StrCodigoAliquota = "NN"
                                Case "T"
                                    StrCodigoAliquota = "T"
                                Case "S"
                                    StrCodigoAliquota = "S"
                                Case "IS"
                                    StrCodigoAliquota = "IS"
                                Case "FS"
                                    StrCodigoAliquota = "FS"
                                Case "NS"
                                    StrCodigoAliquota = "NS"
                            End Select

                            ' Sends the item with a zero discount; the row's discount and
                            ' surcharge are applied afterwards as a separate adjustment on the
                            ' item just sold.
                            If EcfVendeItem(drg.Rows(0).Item("codigo"), drg.Rows(0).Item("descricao"), IIf(CDbl(drg.Rows(0).Item("alicota")) > 0, drg.Rows(0).Item("alicota") & StrCodigoAliquota, StrCodigoAliquota), dtrg.Rows(i).Item("qtd"), dtrg.Rows(i).Item("unitario"), "0", drg.Rows(0).Item("und_venda"), "$") = False Then
                                MsgBox("Ocorreu um erro na emissão do cupom fiscal, no seguinte produto " & vbCrLf & drg.Rows(0).Item("descricao") & vbCrLf & _
                                       "Segue retorno do ECF: " & vbCrLf & EcfMensagemErroRetorno & vbCrLf & "Operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                                Return False
                            End If

                            ' When a row has both a discount and a surcharge, only their
                            ' difference is applied, in whichever direction is larger. For
                            ' example, discount 5 and surcharge 2 gives a discount of 3, while
                            ' discount 2 and surcharge 5 gives a surcharge of 3. Equal values give
                            ' nothing.
                            If CDbl(dtrg.Rows(i).Item("desconto")) > 0 And CDbl(dtrg.Rows(i).Item("acrescimo")) > 0 Then
                                If CDbl(dtrg.Rows(i).Item("desconto")) > CDbl(dtrg.Rows(i).Item("acrescimo")) Then
                                    DescontoAcrescimoItem = CDbl(dtrg.Rows(i).Item("desconto")) - CDbl(dtrg.Rows(i).Item("acrescimo"))
                                    If DescontoAcrescimoItem > 0 Then
                                        If EcfIncluiAcrescimoDesconto(DescontoAcrescimoItem, "D", StrSeqItem) = False Then
                                            MsgBox("Ocorreu um erro na emissão do cupom fiscal, no seguinte produto " & vbCrLf & drg.Rows(0).Item("descricao") & vbCrLf & _
                                                   "Segue retorno do ECF: " & vbCrLf & EcfMensagemErroRetorno & vbCrLf & "Operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                                            Return False
                                        End If
                                    End If
                                Else
                                    DescontoAcrescimoItem = CDbl(dtrg.Rows(i).Item("acrescimo")) - CDbl(dtrg.Rows(i).Item("desconto"))
                                    If DescontoAcrescimoItem > 0 Then
                                        If EcfIncluiAcrescimoDesconto(DescontoAcrescimoItem, "A", StrSeqItem) = False Then
                                            MsgBox("Ocorreu um erro na emissão do cupom fiscal, no seguinte produto " & vbCrLf & drg.Rows(0).Item("descricao") & vbCrLf & _
                                                   "Segue retorno do ECF: " & vbCrLf & EcfMensagemErroRetorno & vbCrLf & "Operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                                            Return False
                                        End If
                                    End If
                                End If
                            ElseIf CDbl(dtrg.Rows(i).Item("desconto")) > 0 Then
                                ' Only a discount: it is applied in full to the current item
                                ' number.
                                If EcfIncluiAcrescimoDesconto(dtrg.Rows(i).Item("desconto"), "D", StrSeqItem) = False Then
                                    MsgBox("Ocorreu um erro na emissão do cupom fiscal, no seguinte produto " & vbCrLf & drg.Rows(0).Item("descricao") & vbCrLf & _
                                           "Segue retorno do ECF: " & vbCrLf & EcfMensagemErroRetorno & vbCrLf & "Operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If
                            ElseIf CDbl(dtrg.Rows(i).Item("acrescimo")) > 0 Then
                                If EcfIncluiAcrescimoDesconto(dtrg.Rows(i).Item("acrescimo"), "A", StrSeqItem) = False Then
                                    MsgBox("Ocorreu um erro na emissão do cupom fiscal, no seguinte produto " & vbCrLf & drg.Rows(0).Item("descricao") & vbCrLf & _
                                           "Segue retorno do ECF: " & vbCrLf & EcfMensagemErroRetorno & vbCrLf & "Operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If
                            End If
                        Else
                            MsgBox("Não foi possível selecionar o Produto com o código: " & dtrg.Rows(i).Item("codigo_produto") & " ,operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                        ' Advances only after a successful sale; skipped rows (Continue For) do
                        ' not consume an item number.
                        StrSeqItem += 1
                    Next
                Else
                    MsgBox("Não foi possível selecionar o(s) produto(s) do pedido Nº: " & NumeroPedidoBaixa & " ,operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                ' After the first pass the flag flips and the loop runs the fractional pass; after
                ' the second pass it exits.
                If ProdutoLancado = False Then
                    ProdutoLancado = True
                Else
                    Exit While
                End If
            End While
            ' The service line is only considered for card, table and delivery sales, and only
            ' when the service value is above zero. The StrCobrarServico setting alone does not
            ' add it.
            Select Case ModuloVendaGeral
                Case "CARTAO", "MESA", "DELIVERY"
                    ' A positive service value adds the item even when StrCobrarServico is off.
                    If StrCobrarServico = "1" Or ValorServicoDouble > 0 Then
                        If ValorServicoDouble > 0 Then
                            drg = Nothing
                            drg = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & EscapaSql(Idloja) & "' and codigo='9999'", 1, 30, True)
                            If drg.Rows.Count > 0 Then
                                Select Case drg.Rows(0).Item("tributo")
                                    Case "I"
                                        StrCodigoAliquota = "II"
                                    Case "F"
                                        StrCodigoAliquota = "FF"
                                    Case "N"
                                        StrCodigoAliquota = "NN"
                                    Case "T"
                                        StrCodigoAliquota = "T"
                                    Case "S"
                                        StrCodigoAliquota = "S"
                                    Case "IS"
                                        StrCodigoAliquota = "IS"
                                    Case "FS"
                                        StrCodigoAliquota = "FS"
                                    Case "NS"
                                        StrCodigoAliquota = "NS"
                                End Select

                                ' The service is sold as a quantity of units at 1,00 each, so the
                                ' line total equals the service value. For example, a service of
                                ' 12.5 sells 12.5 units at 1,00, giving 12.50.
                                If EcfVendeItem(drg.Rows(0).Item("codigo"), drg.Rows(0).Item("descricao"), IIf(CDbl(drg.Rows(0).Item("alicota")) > 0, drg.Rows(0).Item("alicota") & StrCodigoAliquota, StrCodigoAliquota), ValorServicoDouble, "1,00", "0", drg.Rows(0).Item("und_venda"), "$") = False Then
                                    MsgBox("Ocorreu um erro na emissão do cupom fiscal, no seguinte produto " & vbCrLf & drg.Rows(0).Item("descricao") & vbCrLf & _
                                           "Segue retorno do ECF: " & vbCrLf & EcfMensagemErroRetorno & vbCrLf & "Operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                                    EcfLiberacao(False)
                                    Return False
                                End If
                            Else
                                MsgBox("O código 9999 não esta cadastrado se faz necessário para emissão do serviço,operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                                EcfLiberacao(False)
                                Return False
                            End If
                        End If
                    End If
            End Select
            frm_vendas_recebimento.prgbarra.Caption = "SubTotal..."
            My.Application.DoEvents()
            ' A missing or non-numeric subtotal discount is sent as "0".
            If IsNumeric(valorDescontoSubTotal) = False Then
                valorDescontoSubTotal = "0"
            End If
            ' Subtotalling must come before any payment; after it the printer accepts tenders but
            ' no more items.
            If EcfSubTotalizarCupom("", valorDescontoSubTotal) = False Then
                MsgBox("Ocorreu um erro na finalização do cupom fiscal segue retorno do ECF: " & vbCrLf & EcfMensagemErroRetorno & vbCrLf & "Operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If

            Dim IndicadorFormaPagamento As String = "", DescricaoFormaPagamento As String = ""
            Dim dtpag As New DataTable
            ' Payments are summed per type for the order, in ascending type order. Each group
            ' becomes one tender on the coupon.
            dtpag = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor,tipo from gw_caixa_detalha where excluido=0 and idloja='" & EscapaSql(Idloja) & "' and numero_pedido='" & EscapaSql(NumeroPedidoBaixa) & "' group by tipo order by tipo asc", 1, 30, True)
            If dtpag.Rows.Count > 0 Then
                For fj As Integer = 0 To dtpag.Rows.Count - 1
                    frm_vendas_recebimento.prgbarra.Caption = "Forma de Pagamento: " & dtpag.Rows(fj).Item("tipo")
                    My.Application.DoEvents()
                    ' Maps stored payment types to printer descriptions. ESPECIE becomes DINHEIRO,
                    ' CREDITO and DEBITO both become CARTAO, and any other type is looked up under
                    ' its own name.
                    Select Case dtpag.Rows(fj).Item("tipo")
                        Case "ESPECIE"
                            DescricaoFormaPagamento = "DINHEIRO"
                        Case "CREDITO", "DEBITO"
                            DescricaoFormaPagamento = "CARTAO"
                        Case Else
                            DescricaoFormaPagamento = dtpag.Rows(fj).Item("tipo")
                    End Select
                    ' An empty result means the printer has no payment method with that
                    ' description, for example when EcfGravaFormaPagamento has not registered it
                    ' yet.
                    IndicadorFormaPagamento = EcfAchaIndiceFormaPagamentoEspecifica(DescricaoFormaPagamento)
                    If IsNumeric(IndicadorFormaPagamento) = False Then
                        MsgBox("Não foi possível encontrar o indice da forma de pagamento: " & dtpag.Rows(fj).Item("tipo") & vbCrLf & "Operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                    ' When the coupon is being split (divisaoCupom True), a failed tender is
                    ' ignored and the flow goes on to the next tender.
                    If EcfEfetuaPagamento(IndicadorFormaPagamento, dtpag.Rows(fj).Item("valor")) = False Then
                        If divisaoCupom = False Then
                            MsgBox("Ocorreu um erro na forma de pagamento: " & dtpag.Rows(fj).Item("tipo") & vbCrLf & _
                                   "Segue o retorno do ECF: " & EcfMensagemErroRetorno & vbCrLf & "Operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                    End If
                Next
            Else
                ' With no payments recorded, the printer's error state is cleared before aborting,
                ' since the coupon is already subtotalled.
                EcfLiberacao(True)
                MsgBox("Não foi possível selecionar as formas de pagamento,operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If
            frm_vendas_recebimento.prgbarra.Caption = "De Olho No Imposto..."
            My.Application.DoEvents()
            ' Must succeed before closing. It is expected to fill EcfDeOlhoImposto, which is added
            ' to the footer below.
            If VendasDeOlhoImposto(NumeroPedidoBaixa, ModuloVendaGeral) = False Then
                Return False
            End If
            ' The footer is built in order: order or delivery identifiers, then the tax text, then
            ' the promotional message.
            If EcfDeOlhoImposto <> "" Then
                StrMensagensCupom &= vbCrLf & EcfDeOlhoImposto
            End If

            If MensagemPromocionalEcf <> "" Then
                StrMensagensCupom &= vbCrLf & MensagemPromocionalEcf
            End If

            frm_vendas_recebimento.prgbarra.Caption = "Finalizando Cupom..."
            My.Application.DoEvents()
            ' Closing prints the footer text and completes the coupon; only after this does the
            ' function report success.
            If EcfFechaCupomFiscal(StrMensagensCupom) = False Then
                MsgBox("Erro ao finalizar o cupom fiscal segue retorno:" & vbCrLf & "ECF: " & EcfMensagemErroRetorno & vbCrLf & "Operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Ends the coupon, passing the footer observation text to the printer.
    ''' </summary>
    Public Function EcfFechaCupomFiscal(StrObsFechamento As String) As Boolean
        Try
            EcfBase.FechaCupom(StrObsFechamento)
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Registers one tender by the printer's payment index and value. The optional flag marks it as
    ''' linked to a later linked receipt.
    ''' </summary>
    Public Function EcfEfetuaPagamento(CodigoPagamento As String, ValorPagamento As String, Optional ObservacaoPagamento As String = "", Optional PagamentoVinculado As Boolean = False) As Boolean
        Try
            EcfBase.EfetuaPagamento(CodigoPagamento, ValorPagamento, ObservacaoPagamento, PagamentoVinculado)
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Finds a payment method's index by description, returning "" when it is absent or the lookup
    ''' fails. Callers detect failure with IsNumeric on the result.
    ''' </summary>
    Public Function EcfAchaIndiceFormaPagamentoEspecifica(FormaPagamento As String) As String
        Try
            Dim FpgNomeOff As ACBrFramework.ECF.FormaPagamento = EcfBase.AchaFPGDescricao(FormaPagamento, False, True)
            If IsNothing(FpgNomeOff) = False Then
                Return FpgNomeOff.Indice
            Else
                Return ""
            End If
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Subtotals the open coupon, with an optional discount or surcharge value and a message.
    ''' </summary>
    Public Function EcfSubTotalizarCupom(StrMensagemCupomFiscal As String, Optional StrDescontoAcrescimoCupom As String = "0") As Boolean
        Try
            EcfBase.SubtotalizaCupom(StrDescontoAcrescimoCupom, StrMensagemCupomFiscal)
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads the current COO counter into CooInicialEcf, activating the device first.
    ''' </summary>
    Public Function EcfNumeroCOO() As Boolean
        Try
            If EcfBase.Ativo = False Then
                EcfBase.Ativar()
            End If
            CooInicialEcf = EcfBase.NumCOO
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Copies the printer's counters and model into the shared fields. It must run after the coupon
    ''' opens so that CCF and COO describe the coupon being issued. NumeroCupomFiscalEmitido is set
    ''' to the same COO value. EcfModeloEcfNfe is always the fixed text "2D".
    ''' </summary>
    Public Function EcfObterDadosEcf() As Boolean
        Try
            EcfnumeroSequencial = EcfBase.NumECF
            EcfModeloEcfNfe = "2D"
            EcfModeloEcf = EcfBase.ModeloStr
            EcfNumeroCCF = EcfBase.NumCCF
            CooInicialEcf = EcfBase.NumCOO
            NumeroCupomFiscalEmitido = CooInicialEcf
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads the printer's management reports and records the indices of the product and TEF
    ''' reports by matching their descriptions. If several descriptions match, the last one wins. If
    ''' none match, the fields keep their earlier values.
    ''' </summary>
    Public Function EcfAcharIndiceRelatorioGerencial() As Boolean
        Try
            EcfBase.CarregaRelatoriosGerenciais()
            For Each item As ACBrFramework.ECF.RelatorioGerencial In EcfBase.RelatoriosGerenciais
                Select Case item.Descricao
                    Case "Produtos", "Gerenciais", "Rel.Gerencial"
                        NumeroRelatorioGerencialProduto = item.Indice
                    Case "Tef", "ADM. TEF"
                        NumeroRelatorioGerencialTef = item.Indice
                End Select
            Next
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Prints one line of an open management report.
    ''' </summary>
    Public Function EcfRelatorioImprime(StrTextoImpressao As String) As Boolean
        Try
            EcfBase.LinhaRelatorioGerencial(StrTextoImpressao, 1)
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Closes the management report currently being printed.
    ''' </summary>
    Public Function EcfRelatorioFecha() As Boolean
        Try
            EcfBase.FechaRelatorio()
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same drawer logic as EcfAberturaGaveta, but without activating the device and keeping the
    ''' error text on failure.
    ''' </summary>
    Public Function EcfAbreGaveta() As Boolean
        Try
            If ModeloEmissorCupomFiscal = "ECF" Then
                EcfBase.AbreGaveta()
                Return True
            Else
                GravaImpressaoProducao(NumeroCaixa, Idloja, "GAVETA DINHEIRO", ModuloVendaGeral, "0", "0")
                Return True
            End If
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Cancels the current or last coupon on the printer.
    ''' </summary>
    Public Function EcfCupomCancelaCupomFiscal() As Boolean
        Try
            EcfBase.CancelaCupom()
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Records a cash supply only when the value is numeric and above zero. A zero, empty or
    ''' non-numeric value prints nothing and still returns True.
    ''' </summary>
    Public Function EcfSuplimentoIncluir(ValorSuplimento As String, DescricaoSuplimento As String) As Boolean
        Try
            If IsNumeric(ValorSuplimento) = True Then
                If CDbl(ValorSuplimento) > 0 Then
                    EcfBase.Suprimento(ValorSuplimento, DescricaoSuplimento, "SUPRIMENTO", "DINHEIRO", 0)
                End If
            End If
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Records a cash withdrawal with the same rule as the supply: only positive numeric values are
    ''' sent, and others are silently skipped with True returned.
    ''' </summary>
    Public Function EcfSangriaIncluir(ValorSangria As String, DescricaoSangria As String) As Boolean
        Try
            If IsNumeric(ValorSangria) AndAlso CDbl(ValorSangria) > 0 Then EcfBase.Sangria(ValorSangria, DescricaoSangria, "SANGRIA", "DINHEIRO", 0)
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Escapes a value for use inside the single-quoted literals of the SQL built above.
    ''' Convert.ToString turns Nothing into an empty string before escaping.
    ''' </summary>
    Private Function EscapaSql(Valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(Valor))
    End Function
End Module
