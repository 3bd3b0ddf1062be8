Partial Module mdlecf
    Public NumeroSerieEcf As String
    Public ModoContingenciaEcf As Boolean = False
    ''' <summary>
    ''' Last error text from the printer component. Only some functions set it, and EcfVendeItem
    ''' clears it at the start, so read it right after a call that returned False.
    ''' </summary>
    Public EcfMensagemErroRetorno As String
    Public CooInicialEcf As String
    Public StrStatusEcf As String
    Public NumeroCupomFiscalEmitido As String
    Public EmitidoEcf As String
    Public EcfnumeroSequencial As String
    Public EcfModeloEcfNfe As String
    Public EcfModeloEcf As String
    Public EcfNumeroCCF As String
    Public NumeroRelatorioGerencialTef As String
    Public NumeroRelatorioGerencialProduto As String
    Public NumeroCupomCancelamento As String
    Public WithEvents EcfBase As New ACBrFramework.ECF.ACBrECF

#Region "Funções Referente ao ACBR"
    Public Function EcfConfiguraImpressora() As Boolean
        Try

            Dim ModeloImpressora As ACBrFramework.ECF.ModeloECF

            Select Case ModeloImpressoraFiscal
                Case "EPSON", "EPSON TM-T81"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.Epson
                Case "BEMATECH 1", "BEMATECH MP2100 FI"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.Bematech
                Case "BEMATECH 2"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.EscECF
                Case "SWEDA"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.Sweda
                Case "DARUMA"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.Daruma
                Case "URANO 1"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.Urano
                Case "URANO 2"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.FiscNET
                Case "DATAREGIS"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.FiscNET  ' quase compatível com IF3202/IF2030CP
                Case "ELGIN 1"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.Schalter
                Case "ELGIN 2"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.Mecaf
                Case "ELGIN 3"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.FiscNET   'ELGIN NÃO TEM BRASIL STD E ESTE FUNCIONA
                Case "TERMOPRINTER"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.FiscNET   ' GERAÇÃO DE PAIS - EXATAMENTE DATAREGIS 
                Case "PROTOCOLO FISCNET"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.FiscNET  ' POUCAS FUNÇÕES ANALISAR NOVAMENTE
                Case "PROTOCOLO MECAF"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.Mecaf  '+- COMPATIVEL MAS SÓ É USADO COM MECAF-E
                Case "PROTOCOLO SWEDASTX"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.SwedaSTX   'NÃO SERVE PARA TECNOLOGIA STX SOMENTE IF3203
                Case "PROTOCOLO ESCECF"
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.EscECF
                ' An unrecognised model name still configures Epson and returns True after the
                ' warning, so a wrong setting shows up only as failed commands later.
                Case Else
                    ModeloImpressora = ACBrFramework.ECF.ModeloECF.Epson 'copiado de outro aplicativo não tenho certeza vamos colocar como default
                    MsgBox("Não foi possível selecionar o modelo do ecf, Verifique nas Configurações", vbCritical, "Cydarel")
            End Select
            'TORNA O COMPONENTE IGUAL NAS DUAS FUNÇÕES, ELAS NÃO SÃO MESCLADAS
            With EcfBase
                .Modelo = ModeloImpressora
                .Device.Porta = PortaSerialImpressoraFiscal
                ' IIf evaluates both sides and the chosen value is converted implicitly: "19200"
                ' gives 19200, while an empty or non-numeric setting falls back to 9600.
                .Device.Baud = IIf(IsNumeric(VelocidadeImpressoraFiscal), VelocidadeImpressoraFiscal, "9600")
                .Device.TimeOut = 3
                ' With no retry and a 3 second timeout, an unresponsive printer fails the calling
                ' function quickly and its Catch handles it.
                .Retentar = False
                .IntervaloAposComando = 0
                .ArredondaItemMFD = False
            End With

            Return True
        Catch ex As Exception 'ERRO GERAL
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function
    Public Function EcfAtiva() As Boolean
        Try
            If EcfBase.Ativo = False Then 'verifica se o componente está ligado
                EcfBase.Ativar() ' liga o componente
            End If
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    Public Function EcfNumeroSerie() As Boolean
        Try
            If EcfBase.Ativo = False Then ' verifica se o componente está ligado
                EcfBase.Ativar() ' liga o componente
            End If
            NumeroSerieEcf = EcfBase.NumSerie
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the printer date and time, or the exception text in the same Object result, so
    ''' callers must check the type before using it as a date.
    ''' </summary>
    Public Function EcfDataHora()
        Try
            If EcfBase.Ativo = False Then
                EcfBase.Ativar() 'verifica se o componente está ligado
            End If
            Return EcfBase.DataHora
        Catch ex As Exception
            Return Err.Description
        End Try
    End Function
    ''' <summary>
    ''' Same state mapping as EcfEstado, but the component is not activated here. Because the return
    ''' type is String, the True returned after an X or Z reading becomes "True", the same text
    ''' returned for Livre.
    ''' </summary>
    Public Function EcfEstadoPuro() As String
        Dim Historico As ACBrFramework.ECF.EstadoECF
        Try
            Select Case EcfBase.Estado
                Case Historico.Bloqueada
                    Return "Redução Z já emitida, bloqueada até as 00:00"
                Case Historico.Desconhecido
                    Return "Porta aberta, mas estado ainda não definido"
                Case Historico.Livre
                    Return "True" 'ECF pronta para iniciar uma nova venda
                Case Historico.NaoFiscal
                    Return "NAO FISCAL"   'Imprimindo um Rel.Gerencial ou COMPROVANTE_NÃO_FISCAL
                Case Historico.NaoInicializada
                    Return " Porta Serial ainda não foi aberta"
                Case Historico.Pagamento
                    Return "Iniciado Fechamento de Cupom com Formas Pagamento pode ou não ter efetuado o 1º pagamento. Não pode mais vender itens, ou alterar Sub-total"
                Case Historico.Relatorio
                    Return "Imprimindo Cupom Fiscal Vinculado ou Relatório Gerencial" 'estado de transição durante a impressão
                Case Historico.RequerX
                    ' RequerX is answered with an automatic X reading and no prompt, then reported
                    ' as ready.
                    My.Application.DoEvents()
                    EcfBase.LeituraX() 'executar leitura X automaticamente
                    Return True
                Case Historico.RequerZ
                    ' DefaultButton2 makes No the default, so pressing Enter declines the Z
                    ' reduction and returns the pending message instead of printing.
                    If MsgBox("Existe uma redução Z pendente, você deseja realizar a emissão agora?", MsgBoxStyle.DefaultButton2 + vbYesNo, "Cydarel") = vbNo Then
                        Return "Redução Z do dia anterior ainda não foi emitida."
                    End If
                    ' DoEvents lets the form finish repainting after the message box closes,
                    ' before the long Z command holds the UI thread.
                    My.Application.DoEvents()
                    EcfBase.ReducaoZ() 'executar leitura Z automaticamente
                    Return True
                Case Historico.Venda
                    Return "VENDA" 'ECF venda em andamento
                Case Else
                    Return "RETORNO DESCONHECIDO"
            End Select
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return EcfMensagemErroRetorno
        End Try
    End Function
    ''' <summary>
    ''' Returns Boolean True for the Livre, RequerX and RequerZ states and message strings for the
    ''' rest, so callers must test for True rather than for a non-empty value. Unlike EcfEstadoPuro
    ''' it activates the component first.
    ''' </summary>
    Public Function EcfEstado()
        Dim estado As ACBrFramework.ECF.EstadoECF
        Try
            If EcfBase.Ativo = False Then 'verifica se o componente está ligado
                EcfBase.Ativar() 'liga o componente
            End If
            Select Case EcfBase.Estado
                Case estado.Bloqueada
                    Return "Redução Z já emitida, bloqueada até as 00:00"
                Case estado.Desconhecido
                    Return "Porta aberta, mas estado ainda não definido"
                Case estado.Livre
                    Return True 'ECF pronta para iniciar uma nova venda
                Case estado.NaoFiscal
                    Return "NAO FISCAL"   'Imprimindo um Rel.Gerencial ou COMPROVANTE_NÃO_FISCAL
                Case estado.NaoInicializada
                    Return " Porta Serial ainda não foi aberta"
                Case estado.Pagamento
                    Return "Iniciado Fechamento de Cupom com Formas Pagamento pode ou não ter efetuado o 1º pagamento. Não pode mais vender itens, ou alterar Sub-total"
                Case estado.Relatorio
                    Return "Imprimindo Cupom Fiscal Vinculado ou Relatório Gerencial" 'estado de transição durante a impressão
                Case estado.RequerX
                    My.Application.DoEvents()
                    EcfBase.LeituraX() 'executar leitura X automaticamente
                    Return True
                Case estado.RequerZ
                    If MsgBox("Existe uma redução Z pendente, você deseja realizar a emissão agora?", MsgBoxStyle.DefaultButton2 + vbYesNo, "Cydarel") = vbNo Then
                        Return "Redução Z do dia anterior ainda não foi emitida."
                    End If
                    My.Application.DoEvents()
                    EcfBase.ReducaoZ() 'executar leitura Z automaticamente
                    Return True
                Case estado.Venda
                    Return "VENDA" 'ECF venda em andamento
                Case Else
                    Return "RETORNO DESCONHECIDO"
            End Select
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return EcfMensagemErroRetorno
        End Try
    End Function
    Public Function EcfLiberacao(Optional EmitirReducao As Boolean = True) As Boolean
        Try
            If EcfBase.Ativo = False Then 'verifica se o componente está ligado
                EcfBase.Ativar() 'liga o componente
            End If
            EcfBase.CorrigeEstadoErro(EmitirReducao)
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Select Case EcfMensagemErroRetorno
                Case "Impressora Daruma não está em linha" 'ai você prossegue
                    Return False
                Case Else
                    Return False
            End Select
        End Try
    End Function
    ''' <summary>
    ''' Returns True or the exception text, so a failure is a non-empty string, not False. Each form
    ''' is programmed only when the lookup finds nothing, so running it again on the same printer
    ''' adds no duplicates.
    ''' </summary>
    Public Function EcfGravaFormaPagamento()
        Dim strFormaPagamento As String
        Dim ECFFOrma As ACBrFramework.ECF.FormaPagamento
        Try
            If EcfBase.Ativo = False Then 'verifica se o componente está ligado
                EcfBase.Ativar() 'liga o componente
            End If
            'pesquisar se a forma de pagamento existe
            ECFFOrma = EcfBase.AchaFPGDescricao("Dinheiro", True, True) 'True porque senão Bematech não encontra, outras ECF perguntam default False
            If IsNothing(ECFFOrma) Then
                EcfBase.ProgramaFormaPagamento("Dinheiro", False, "")
            End If
            ECFFOrma = EcfBase.AchaFPGDescricao("Cheque", True, True) 'True porque senão Bematech não encontra, outras ECF perguntam default False
            If IsNothing(ECFFOrma) Then
                EcfBase.ProgramaFormaPagamento("Cheque", False, "")
            End If
            ECFFOrma = EcfBase.AchaFPGDescricao("Cartao", True, True) 'True porque senão Bematech não encontra, outras ECF perguntam default False
            If IsNothing(ECFFOrma) Then
                EcfBase.ProgramaFormaPagamento("Cartao", False, "")
            End If
            ECFFOrma = EcfBase.AchaFPGDescricao("Ticket", True, True) 'True porque senão Bematech não encontra, outras ECF perguntam default False
            If IsNothing(ECFFOrma) Then
                EcfBase.ProgramaFormaPagamento("Ticket", False, "")
            End If
            ECFFOrma = EcfBase.AchaFPGDescricao("Pendura", True, True) 'True porque senão Bematech não encontra, outras ECF perguntam default False
            If IsNothing(ECFFOrma) Then
                EcfBase.ProgramaFormaPagamento("Pendura", False, "")
            End If
            ECFFOrma = EcfBase.AchaFPGDescricao("Cortesia", True, True) 'True porque senão Bematech não encontra, outras ECF perguntam default False
            If IsNothing(ECFFOrma) Then
                EcfBase.ProgramaFormaPagamento("Cortesia", False, "")
            End If
            Return True
        Catch ex As Exception
            Return Err.Description
        End Try
    End Function
    Public Function EcfRelatorioGerencial(StrDescricaoRelatorio As String)
        Try
            If EcfBase.Ativo = False Then 'verifica se o componente está ligado
                EcfBase.Ativar() 'liga o componente
            End If
            EcfBase.ProgramaRelatoriosGerenciais(StrDescricaoRelatorio) 'cadastra o relatorio gerencial
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Any exception while deactivating is reported only as False, with no message kept.
    ''' </summary>
    Public Function EcfDesativar() As Boolean
        Try
            EcfBase.Desativar() 'desativa o componente
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function EcfAberturaGaveta() As Boolean
        Try
            If EcfBase.Ativo = False Then 'verifica se o componente está ligado
                EcfBase.Ativar() 'liga o componente
            End If
            EcfBase.AbreGaveta() 'executa a abertura da gaveta
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' ValorTroco is passed to Suprimento as formatted text and converted implicitly.
    ''' </summary>
    Public Function EcfAdicionaTroco(ValorTroco As String, Optional ObsTroco As String = "") As Boolean
        Try
            If EcfBase.Ativo = False Then 'verifica se o componente está ligado
                EcfBase.Ativar() 'liga o componente
            End If
            ValorTroco = FormataMoedaBrasil2CasasDecimais(ValorTroco) 'adiciona 2 casas caso não há nenhuma senao dar erro
            EcfBase.Suprimento(ValorTroco, ObsTroco) 'Registra a entrada de Suprimento (valor em dinheiro) no Caixa
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function EcfEmitirLeituraX() As Boolean
        Try
            If EcfBase.Ativo = False Then 'verifica se o componente está ligado
                EcfBase.Ativar() 'liga o componente
            End If
            EcfBase.LeituraX() 'executa a leitura X 
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Any exception while reading the printer is reported as low paper, the same as PoucoPapel.
    ''' </summary>
    Public Function EcfVerificaPapel() As Boolean
        Try
            If EcfBase.Ativo = False Then 'verifica se o componente está ligado
                EcfBase.Ativar() 'liga o componente
            End If
            If EcfBase.PoucoPapel Then Return True ' Pouco Papel
            Return False
        Catch ex As Exception 'caso o componente dê erro em alguma função
            Return True
        End Try
    End Function
    Public Function EcfHabilitaImetro() As Boolean
        Try
            If EcfBase.Ativo = False Then 'verifica se o componente está ligado
                EcfBase.Ativar() 'liga o componente
            End If
            EcfBase.LegendaInmetroProximoItem() 'habilita a impressão da Legenda(Inmetro) ) para o proximo Item 
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function EcfArrendondamentoProduto(Arredondar As Boolean) As Boolean
        Try
            If EcfBase.Ativo = False Then 'verifica se o componente está ligado
                EcfBase.Ativar() 'liga o componente
            End If
            EcfBase.MudaArredondamento(Arredondar) 'alterna entre arredondamento ou truncamento
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' An empty string still shows the box; only Nothing suppresses it.
    ''' </summary>
    Private Sub EcfEnviaMsgUsuario()
        Try
            If Not IsNothing(EcfMensagemErroRetorno) Then MsgBox("Ocorreu um erro com o ecf Segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Pularchecagem is accepted but not read here. Only an activation failure shows a message box;
    ''' price and printer errors are left in EcfMensagemErroRetorno.
    ''' </summary>
    Public Function EcfVendeItem(CodigoProduto As String, DescricaoProduto As String, AliquotaIcms As String, QtdProduto As String, ValorUnitario As String, DescontoPorcentagem As String, UnidadeProduto As String, Optional TipoDesconto As String = "%", Optional DescontoAcrescismo As String = "D", Optional DepartamentoEcf As String = "-1", Optional ByVal Pularchecagem As Boolean = False) As Boolean
        Try
            EcfMensagemErroRetorno = ""
            If EcfAtiva() = False Then
                EcfEnviaMsgUsuario()
                Return False
            End If
            ' The unit price is checked before anything is sent to the printer; a zero or negative
            ' price is rejected with the product name in the message.
            If Not IsNumeric(ValorUnitario) Then
                EcfMensagemErroRetorno = "Valor Unitário inválido, no produto: " & DescricaoProduto
                Return False
            ElseIf CDbl(ValorUnitario) <= 0 Then
                EcfMensagemErroRetorno = "Valor Unitário inválido, no produto: " & DescricaoProduto
                Return False
            End If
            ' CDec follows the current culture, so under pt-BR "2,5" becomes 2.5. A non-numeric
            ' quantity or discount raises here and returns False with the conversion message.
            EcfBase.VendeItem(CodigoProduto, DescricaoProduto, AliquotaIcms, CDec(QtdProduto), CDec(ValorUnitario), CDec(DescontoPorcentagem), UnidadeProduto, TipoDesconto, DescontoAcrescismo, DepartamentoEcf) 'vende Item
            Return True 'caso dê certo ) componente o função retorna True
        Catch ex As Exception 'caso o componente dê erro em alguma função
            EcfMensagemErroRetorno = Err.Description 'manda msg de ero do componente pra Variavel
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The amount is always sent as a currency value, not a percentage, and applies to item number
    ''' ItemProduto of the open receipt. The component is not activated here.
    ''' </summary>
    Public Function EcfIncluiAcrescimoDesconto(StrValorDesconto As String, tipodescontoAcrescimo As String, ItemProduto As Integer) As Boolean
        Try
            EcfBase.DescontoAcrescimoItemAnterior(CDec(StrValorDesconto), tipodescontoAcrescimo, "$", ItemProduto)
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Closes a receipt already in payment; the observation text is printed on it.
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
    ''' CodigoPagamento is the printer's payment index, such as the one returned by
    ''' EcfAchaIndiceFormaPagamentoEspecifica. The component is not activated here.
    ''' </summary>
    Public Function EcfEfetuaPagamento(CodigoPagamento As String, ValorPagamento As String, Optional ObservacaoPagamento As String = "", Optional ByVal PagamentoVinculado As Boolean = False) As Boolean
        Try
            EcfBase.EfetuaPagamento(CodigoPagamento, CDec(ValorPagamento), ObservacaoPagamento, PagamentoVinculado)
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns "" both when the description is not found and on error; only the error case sets
    ''' EcfMensagemErroRetorno.
    ''' </summary>
    Public Function EcfAchaIndiceFormaPagamentoEspecifica(ByVal FormaPagamento As String) As String
        Try
            Dim IndiceFormaPagamento As ACBrFramework.ECF.FormaPagamento

            IndiceFormaPagamento = EcfBase.AchaFPGDescricao(FormaPagamento, False)
            If Not (IndiceFormaPagamento Is Nothing) Then

                Return IndiceFormaPagamento.Indice
            Else
                'POR FIM RETORNA VAZIO
                Return ""
            End If
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Once payment starts no items or subtotal changes are accepted, as the Pagamento state
    ''' message says, so subtotal and receipt-level discount or surcharge come before
    ''' EcfEfetuaPagamento.
    ''' </summary>
    Public Function EcfSubTotalizarCupom(StrMensagemCupomFiscal As String, Optional StrDescontoAcrescimoCupom As String = "0") As Boolean
        Try
            EcfBase.SubtotalizaCupom(CDec(StrDescontoAcrescimoCupom), StrMensagemCupomFiscal)
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Stores the counter in CooInicialEcf, which EcfObterDadosEcf also overwrites.
    ''' </summary>
    Public Function EcfNumeroCOO() As Boolean
        Try
            If EcfBase.Ativo = False Then ' verifica se o componente está ligado
                EcfBase.Ativar() ' liga o componente

            End If
            CooInicialEcf = EcfBase.NumCOO()
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Atualiza o numero, o modelo, o CCF e o COO do Ecf
    ''' </summary>
    Public Function EcfObterDadosEcf() As Boolean
        Try
            EcfnumeroSequencial = EcfBase.NumECF
            EcfModeloEcfNfe = "2D" 'antigo codigo para cupom fiscal
            EcfModeloEcf = EcfBase.ModeloStr
            EcfNumeroCCF = EcfBase.NumCCF
            CooInicialEcf = EcfBase.NumCOO()
            NumeroCupomFiscalEmitido = CooInicialEcf
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Pesquisa nas Impressoras e acha o indice do relatorio gerencial
    ''' </summary>
    Public Function EcfAcharIndiceRelatorioGerencial() As Boolean
        ' Descriptions are compared exactly and case-sensitively against "Produtos" and "Tef". A
        ' report not found leaves its variable unchanged, and if two share a description the last
        ' one listed wins.
        Try
            'acha relatorios gerenciais
            EcfBase.CarregaRelatoriosGerenciais()
            Dim rg As ACBrFramework.ECF.RelatorioGerencial
            For Each rg In EcfBase.RelatoriosGerenciais
                Select Case rg.Descricao
                    Case "Produtos"
                        NumeroRelatorioGerencialProduto = rg.Indice
                    Case "Tef"
                        NumeroRelatorioGerencialTef = rg.Indice
                End Select
            Next
            Return True
        Catch ex As Exception 'caso o componente dê erro em alguma função
            EcfMensagemErroRetorno = Err.Description 'manda msg de ero do componente pra Variavel
            Return False
        End Try
    End Function
    Public Function EcfRelatorioImprime(StrTextoImpressao As String) As Boolean
        Try
            EcfBase.LinhaRelatorioGerencial(StrTextoImpressao)
            Return True
        Catch ex As Exception 'caso o componente dê erro em alguma função
            EcfMensagemErroRetorno = Err.Description 'manda msg de ero do componente pra Variavel
            Return False
        End Try
    End Function
    Public Function EcfRelatorioFecha() As Boolean
        Try
            EcfBase.FechaRelatorio()
            Return True
        Catch ex As Exception 'caso o componente dê erro em alguma função
            EcfMensagemErroRetorno = Err.Description 'manda msg de ero do componente pra Variavel
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Unlike EcfAberturaGaveta this does not activate the component and keeps the error text.
    ''' </summary>
    Public Function EcfAbreGaveta() As Boolean
        Try
            EcfBase.AbreGaveta()
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    Public Function EcfCupomCancelaCupomFiscal() As Boolean
        Try
            EcfBase.CancelaCupom() 'cancela o cupom fiscal atual
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    Public Function EcfSuplimentoIncluir(ValorSuplimento As String, DescricaoSuplimento As String) As Boolean
        Try
            ' A non-numeric, zero or negative value records nothing and still returns True.
            If Not IsNumeric(ValorSuplimento) Then Return True
            If CDbl(ValorSuplimento) > 0 Then '' 'EFETUA A LANÇAMENTO NO Caixa
                EcfBase.Suprimento(ValorSuplimento, DescricaoSuplimento, "SUPRIMENTO", "DINHEIRO")
            End If
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
#End Region
End Module
