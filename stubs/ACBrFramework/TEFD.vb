' Stands in for ACBrFramework's TEF client (card terminal): a virtual terminal that approves what it is asked, has the program print the vouchers through its events and logs every step to ArqLOG.
Imports System.Globalization
Imports System.IO

Namespace ACBrFramework.TEFD

    Public Enum TefTipo
        TefDial = 1
        TefAuttar
    End Enum

    Public Enum OperacaoMensagem
        ExibirTextoCaixa
        PerguntaCaixa
        MostrarMensagemPinPad
        RemoverMensagemPinPad
        ExibirMensagemCliente
        RemoverMensagemCliente
        OperadorConfirmarInformacao
    End Enum

    Public Enum ModalResult
        OK
        Yes
        No
    End Enum

    Public Enum OperacaoECF
        Subtotaliza
        AbreRelatorioGerencial
        CancelaItemVendido
        Desbloqueia
        FechaRelatorio
        FechaVinculado
        CancelaUltimaTransacao
        FechaCupom
    End Enum

    Public Enum TipoRelatorio
        Gerencial
        ComprovanteNaoFiscal
    End Enum

    Public Enum InfoECF
        InfPagtoEntrada
        INTPT
        TipoUltimoPagamento
    End Enum

    Public Enum RetornoECF
        OK
        Erro
    End Enum

    Public Enum RespEstado
        Nenhum
        Aguardando
        Processando
        Concluido
    End Enum

    Public Enum ReqEstado
        Nenhum
        Iniciando
        Operando
        Aguardando
        Conferindo
        Finalizada
    End Enum

    Public Class ExibeMensagemEventArgs
        Inherits EventArgs
        Public Property Operacao As OperacaoMensagem
        Public Property Mensagem As String
        Public Property ModalResult As ModalResult
    End Class

    Public Class ComandaECFEventArgs
        Inherits EventArgs
        Public Property Operacao As OperacaoECF
        Public Property RetornoECF As Boolean
    End Class

    Public Class ComandaECFAbreVinculadoEventArgs
        Inherits EventArgs
        Public Property RetornoECF As Boolean
    End Class

    Public Class ComandaECFImprimeViaEventArgs
        Inherits EventArgs
        Public Property TipoRelatorio As TipoRelatorio
        Public Property ImagemComprovante As String()
        Public Property RetornoECF As Boolean
    End Class

    Public Class ComandaECFSubtotalizaEventArgs
        Inherits EventArgs
        Public Property RetornoECF As Boolean
    End Class

    Public Class ComandaECFPagamentoEventArgs
        Inherits EventArgs
        Public Property RetornoECF As Boolean
    End Class

    Public Class InfoECFEventArgs
        Inherits EventArgs
        Public Property Operacao As InfoECF
        Public Property Value As String
        Public Property RetornoECF As RetornoECF
    End Class

    Public Class ExecutaAcaoEventArgs
        Inherits EventArgs
        Public Property Tratado As Boolean
    End Class

    Public Class BloqueiaMouseTecladoEventArgs
        Inherits EventArgs
        Public Property Tratado As Boolean
    End Class

    Public Class MudaEstadoRespEventArgs
        Inherits EventArgs
        Public Property EstadoResp As RespEstado
    End Class

    Public Class MudaEstadoReqEventArgs
        Inherits EventArgs
        Public Property EstadoReq As ReqEstado
    End Class

    Public Class DepoisConfirmarTransacoesEventArgs
        Inherits EventArgs
        Public Property RespostasPendentes As List(Of Resp)
    End Class

    Public Class DepoisCancelarTransacoesEventArgs
        Inherits EventArgs
    End Class

    Public Class AntesFinalizarRequisicaoEventArgs
        Inherits EventArgs
    End Class

    Public Class AntesCancelarTransacaoEventArgs
        Inherits EventArgs
    End Class

    Public Class AguardaRespEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>The answer of one approved transaction.</summary>
    Public Class Resp
        Friend Property Header As String
        Friend Property Valor As Decimal
        Public Property NSU As String
        Public Property Rede As String = "TEF VIRTUAL"
        Public Property NomeAdministradora As String = "TEF VIRTUAL"
        Public Property CodigoRedeAutorizada As String = "000"
        Public Property CodigoAutorizacaoTransacao As String
        Public Property DataHoraTransacaoComprovante As Date
        Public Property DataHoraTransacaoHost As Date
        Public Property DataHoraTransacaoLocal As Date
        Public Property Debito As Boolean
        Public Property Desconto As Decimal
        Public Property DocumentoVinculado As String
        Public Property Finalizacao As String
    End Class

    Public Class Identificacao
        Public Property SoftwareHouse As String
        Public Property RazaoSocial As String
        Public Property NomeAplicacao As String
        Public Property VersaoAplicacao As String
    End Class

    Public Class TEFGerenciador
        Public Property Habilitado As Boolean
        Public Property EsperaSTS As Integer
    End Class

    Public Class ACBrTEFD
        Inherits System.ComponentModel.Component

        Public Event OnExibeMensagem As EventHandler(Of ExibeMensagemEventArgs)
        Public Event OnComandaECF As EventHandler(Of ComandaECFEventArgs)
        Public Event OnComandaECFAbreVinculado As EventHandler(Of ComandaECFAbreVinculadoEventArgs)
        Public Event OnComandaECFImprimeVia As EventHandler(Of ComandaECFImprimeViaEventArgs)
        Public Event OnComandaECFSubtotaliza As EventHandler(Of ComandaECFSubtotalizaEventArgs)
        Public Event OnComandaECFPagamento As EventHandler(Of ComandaECFPagamentoEventArgs)
        Public Event OnInfoECF As EventHandler(Of InfoECFEventArgs)
        Public Event OnRestauraFocoAplicacao As EventHandler(Of ExecutaAcaoEventArgs)
        Public Event OnLimpaTeclado As EventHandler(Of ExecutaAcaoEventArgs)
        Public Event OnMudaEstadoResp As EventHandler(Of MudaEstadoRespEventArgs)
        Public Event OnMudaEstadoReq As EventHandler(Of MudaEstadoReqEventArgs)
        Public Event OnDepoisConfirmarTransacoes As EventHandler(Of DepoisConfirmarTransacoesEventArgs)
        Public Event OnDepoisCancelarTransacoes As EventHandler(Of DepoisCancelarTransacoesEventArgs)
        Public Event OnBloqueiaMouseTeclado As EventHandler(Of BloqueiaMouseTecladoEventArgs)
        Public Event OnAntesFinalizarRequisicao As EventHandler(Of AntesFinalizarRequisicaoEventArgs)
        Public Event OnAntesCancelarTransacao As EventHandler(Of AntesCancelarTransacaoEventArgs)
        Public Event OnAguardaResp As EventHandler(Of AguardaRespEventArgs)

        Public Property EsperaSleep As Integer
        Public Property EsperaSTS As Integer
        Public Property AutoAtivar As Boolean
        Public Property AutoEfetuarPagamento As Boolean
        Public Property AutoFinalizarCupom As Boolean
        Public Property CHQEmGerencial As Boolean
        Public Property MultiplosCartoes As Boolean
        Public Property ExibirMsgAutenticacao As Boolean
        Public Property ArqLOG As String = ""
        Public Property GPAtual As TefTipo
        Public ReadOnly Property Identificacao As New Identificacao
        Public ReadOnly Property TEFDial As New TEFGerenciador
        Public ReadOnly Property TEFAuttar As New TEFGerenciador

        Private inicializado As Boolean
        Private ReadOnly pendentes As New List(Of Resp)

        Private Sub Log(texto As String)
            If ArqLOG = "" Then Return
            Dim arq = ArqLOG.Replace("\"c, Path.DirectorySeparatorChar)
            If Not Path.IsPathRooted(arq) Then arq = AoLadoDoExe(arq)
            File.AppendAllText(arq, Now.ToString("dd/MM/yyyy HH:mm:ss ") & texto & Environment.NewLine)
        End Sub

        Private Sub Exigir()
            If Not inicializado Then
                If Not AutoAtivar Then Throw New InvalidOperationException("TEF não inicializado")
                Initializar(GPAtual)
            End If
        End Sub

        Public Sub Initializar(tipo As TefTipo)
            GPAtual = tipo
            inicializado = True
            Log("Inicializar " & tipo.ToString())
        End Sub

        Public Sub AtivarGP(tipo As TefTipo)
            Initializar(tipo)
        End Sub

        Public Sub DesInicializar(tipo As TefTipo)
            inicializado = False
            Log("DesInicializar " & tipo.ToString())
        End Sub

        ''' <summary>The virtual terminal has no administrative menu: nothing is done.</summary>
        Public Function ADM(tipo As TefTipo) As Boolean
            Exigir()
            Log("ADM " & tipo.ToString() & ": sem operações administrativas")
            Return False
        End Function

        Private Function NovaResp(header As String, valor As Decimal, documento As String) As Resp
            RaiseEvent OnMudaEstadoReq(Me, New MudaEstadoReqEventArgs With {.EstadoReq = ReqEstado.Iniciando})
            RaiseEvent OnMudaEstadoResp(Me, New MudaEstadoRespEventArgs With {.EstadoResp = RespEstado.Processando})
            Dim agora = Now
            Dim r As New Resp With {.Header = header, .Valor = valor, .DocumentoVinculado = documento, .NSU = agora.ToString("yyMMddHHmmss"),
                .CodigoAutorizacaoTransacao = agora.ToString("HHmmss"), .DataHoraTransacaoComprovante = agora,
                .DataHoraTransacaoHost = agora, .DataHoraTransacaoLocal = agora, .Finalizacao = agora.ToString("yyyyMMddHHmmss")}
            RaiseEvent OnMudaEstadoReq(Me, New MudaEstadoReqEventArgs With {.EstadoReq = ReqEstado.Finalizada})
            RaiseEvent OnMudaEstadoResp(Me, New MudaEstadoRespEventArgs With {.EstadoResp = RespEstado.Concluido})
            Log(header & " valor " & valor.ToString(CultureInfo.InvariantCulture) & " documento " & documento & " NSU " & r.NSU & " aprovada")
            Return r
        End Function

        Public Function CRT(valor As Decimal, indiceFPG As String, documentoVinculado As String, moeda As Integer) As Boolean
            Exigir()
            pendentes.Add(NovaResp("CRT", valor, documentoVinculado))
            RaiseEvent OnExibeMensagem(Me, New ExibeMensagemEventArgs With {.Operacao = OperacaoMensagem.ExibirMensagemCliente, .Mensagem = "TRANSACAO APROVADA"})
            Return True
        End Function

        ''' <summary>A cancellation is printed and confirmed at once.</summary>
        Public Function CNC(rede As String, nsu As String, dataHoraTransacao As Date, valor As Decimal) As Boolean
            Exigir()
            Dim r = NovaResp("CNC", valor, nsu)
            r.Rede = rede
            Imprime(r)
            Confirma(New List(Of Resp) From {r})
            Return True
        End Function

        Public Sub FinalizarCupom(imprimir As Boolean)
            If imprimir Then ImprimirTransacoesPendentes()
        End Sub

        ''' <summary>Has the program print both vouchers of each pending transaction, then confirms them.</summary>
        Public Sub ImprimirTransacoesPendentes()
            If pendentes.Count = 0 Then Return
            Dim lote = pendentes.ToList()
            pendentes.Clear()
            For Each r In lote
                If Not Imprime(r) Then
                    Log("Impressão do comprovante NSU " & r.NSU & " falhou: transações desfeitas")
                    RaiseEvent OnDepoisCancelarTransacoes(Me, New DepoisCancelarTransacoesEventArgs)
                    Return
                End If
            Next
            Confirma(lote)
        End Sub

        Private Sub Confirma(lote As List(Of Resp))
            Log("Confirmadas " & lote.Count & " transações")
            RaiseEvent OnDepoisConfirmarTransacoes(Me, New DepoisConfirmarTransacoesEventArgs With {.RespostasPendentes = lote})
        End Sub

        Private Function Imprime(r As Resp) As Boolean
            Dim abre As New ComandaECFAbreVinculadoEventArgs
            RaiseEvent OnComandaECFAbreVinculado(Me, abre)
            If Not abre.RetornoECF Then Return False
            For Each via In {"VIA CLIENTE", "VIA ESTABELECIMENTO"}
                Dim linhas = {r.NomeAdministradora, If(r.Header = "CNC", "CANCELAMENTO", "VENDA"), via,
                    "VALOR R$ " & r.Valor.ToString("N2", CultureInfo.GetCultureInfo("pt-BR")), "DOC " & r.DocumentoVinculado,
                    "NSU " & r.NSU & " AUT " & r.CodigoAutorizacaoTransacao, r.DataHoraTransacaoLocal.ToString("dd/MM/yyyy HH:mm:ss"), ""}
                Dim e As New ComandaECFImprimeViaEventArgs With {.TipoRelatorio = TipoRelatorio.Gerencial, .ImagemComprovante = linhas}
                RaiseEvent OnComandaECFImprimeVia(Me, e)
                If Not e.RetornoECF Then Return False
            Next
            Dim fecha As New ComandaECFEventArgs With {.Operacao = OperacaoECF.FechaRelatorio}
            RaiseEvent OnComandaECF(Me, fecha)
            Return fecha.RetornoECF
        End Function

    End Class

End Namespace
