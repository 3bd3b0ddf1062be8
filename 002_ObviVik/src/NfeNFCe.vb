' Drives NFC-e issuing, cancelling and number voiding through the NFe library, and records each
' outcome in MySQL tables and as XML files. Before anything reaches the tax service,
' ConfigurarModeloNota loads per-store service versions into the shared configuration, and
' ObterIdentificacao reads those versions to shape the ide block. GerarNFCe combines the module's
' item, buyer and payment builders with the ide and emitter blocks, then signs and sends the note.
' It polls the receipt until processing ends and files the protocol. Every service reply is judged
' by TratamentoSolicitacao. Errors are caught and come back as text, with MsgErroNfe holding the
' last message.
Imports System.Data.OleDb
Imports System.Security.Cryptography.X509Certificates
Imports NFe.Servicos
Imports ObviVik.mdl_sat
Imports NFe.Utils
Imports NFe.Utils.NFCe
Imports NFe.Classes
Imports NFe.Impressao.NFCe


Public Class NfeNFCe

    ''' <summary>
    ''' Batch passed to the authorization call. GerarNFCe clears it and adds only the current note,
    ''' so each call sends one note.
    ''' </summary>
    Private nf As New List(Of NFe.Classes.NFe)()
    Dim testenfe As New NFe.Classes.NFe()
    Dim NFeConfig As NFe.Utils.ConfiguracaoServico
    ''' <summary>
    ''' Last authorization reply; GerarNFCe polls the receipt number it carries in infRec.nRec.
    ''' </summary>
    Dim retornoNfe As NFe.Servicos.Retorno.RetornoNFeAutorizacao
    
    ''' <summary>
    ''' Service settings used by ConsultaStatus and ConsultaReciboNfe. ConfigurarModeloNota and
    ''' ObterIdentificacao also read and change them.
    ''' </summary>
    Public Configuracao As NFe.Utils.ConfiguracaoServico
    Public DadosEmitente As New NFe.Classes.Informacoes.Emitente.emit
    Public EmitenteEndereco As New NFe.Classes.Informacoes.Emitente.enderEmit
    Public ConfiguracaoDanfe As New NFe.Impressao.NFCe.ConfiguracaoDanfeNfce(NFe.Impressao.NfceDetalheVendaNormal.DuasLinhas, NFe.Impressao.NfceDetalheVendaContigencia.DuasLinhas, "", "", Nothing, False)
    ''' <summary>
    ''' The note being built. GerarNFCe relies on the module's builders to have filled infNFe, then
    ''' sets only versao, ide and emit itself.
    ''' </summary>
    Public _NfeNFCe As New NFe.Classes.NFe
    ''' <summary>
    ''' Untyped and late bound, so any member call is resolved at run time. AtivaCertificado,
    ''' GerarNFCe, CancelarNFe and InutilizarNFe call through it, so it must be assigned first.
    ''' Otherwise the call throws and those methods return the exception text.
    ''' </summary>
    Public ServicoNfe

    Public Sub New()
        ' Takes ConfiguracaoServico.Instancia, so the version and model changes made later in
        ' ConfigurarModeloNota act on that object.
        Configuracao = NFe.Utils.ConfiguracaoServico.Instancia
    End Sub

    ''' <summary>
    ''' Builds a fresh ServicosNFe from Configuracao and asks for service status. For example, a
    ''' cStat of "107" maps to True. Any exception returns False and leaves the message in
    ''' MsgErroNfe.
    ''' </summary>
    Function ConsultaStatus() As Boolean
        Try
            Dim consStatServ As NFe.Servicos.Retorno.RetornoNfeStatusServico
            Dim servicosNFe As New NFe.Servicos.ServicosNFe(Configuracao)
            consStatServ = servicosNFe.NfeStatusServico()
            Return TratamentoSolicitacao(consStatServ.Retorno.cStat)
        Catch ex As Exception
            MsgErroNfe = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Turns a SEFAZ cStat string into success or failure. Callers then return the matching xMotivo
    ''' as the reason when it fails.
    ''' </summary>
    Private Function TratamentoSolicitacao(cStat As String) As Boolean
        Try
            ' Cleared first, so a successful check wipes any earlier error message.
            MsgErroNfe = ""
            Select Case cStat
                Case "100"
                    Return True
                Case "101" 'Cancelamento homologado no rgistro da SEFAZ.
                    Return True
                Case "102" 'Inutilizacao homologada no rgistro da SEFAZ.
                    Return True
                Case "103" 'Lote recebido com sucesso
                    Return True
                Case "104" 'Lote processado
                    Return True
                Case "105" 'Lote em processamento
                    Return False
                Case "106" 'Lote nao localizado
                    Return False
                Case "107" 'Servico em operacao 
                    Return True
                Case "108" 'SEFAZ Paralizada Momentaneamente
                    Return False
                Case "109" 'SEFAZ Sem previsao de retorno
                    Return False
                Case "110" 'Uso denegado
                    Return False
                Case "111"
                    Return False
                Case "112" 'Consulta cadastro
                    Return False
                Case "124" 'Evento registrado
                    Return True
                Case "128" 'Recepcao
                    Return True
                Case "135" 'cancelada
                    Return True
                Case "136"
                    Return True
                Case "137"
                    Return False
                Case "138"
                    Return True
                Case "139"
                    Return True
                Case "140"
                    Return True
                Case "142"
                    Return False
                Case "150"
                    Return True
                Case "151"
                    Return True
                ' Any code not listed, including an empty string, counts as failure.
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            MsgErroNfe = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Queries the processing result of a submitted batch by receipt number. Nothing signals
    ''' failure and leaves the reason in MsgErroNfe; GerarNFCe relies on this to stop polling.
    ''' </summary>
    Function ConsultaReciboNfe(NumeroRecibo As String) As NFe.Servicos.Retorno.RetornoNFeRetAutorizacao
        Try
            Dim servicosNFe As New NFe.Servicos.ServicosNFe(Configuracao)
            Return servicosNFe.NFeRetAutorizacao(NumeroRecibo)
        Catch ex As Exception
            MsgErroNfe = ex.Message
            Return Nothing
        End Try
    End Function

   
    ''' <summary>
    ''' For NFC-e, sets the model and loads per-service schema versions from the store's
    ''' gw_configuracao row. The NFe model changes nothing. Both models return True; only an
    ''' exception gives False.
    ''' </summary>
    Function ConfigurarModeloNota(ModeloSelecao As NFe.Classes.Informacoes.Identificacao.Tipos.ModeloDocumento) As Boolean
        Try
            Select Case ModeloSelecao
                Case NFe.Classes.Informacoes.Identificacao.Tipos.ModeloDocumento.NFCe
                    Configuracao.ModeloDocumento = ModeloSelecao
                    Configuracao.TimeOut = 90000
                    Dim DT As New DataTable
                    ' Backslashes and single quotes in Idloja are doubled before it is placed
                    ' inside the quoted literal.
                    DT = RealizaConecaoMysqlDinamicaDataTable("select * from gw_configuracao where idloja='" & Replace(Replace(Idloja, "\", "\\"), "'", "''") & "'", 1)

                    ' With no row, each version setting keeps whatever value Configuracao already
                    ' held.
                    If DT.Rows.Count > 0 Then


                        ' Each version column maps "1.00", "2.00" or "3.10" to its enum. Any other
                        ' text, or a null, matches no case and leaves that setting unchanged. Only
                        ' the first row is read.
                        Select Case DT.Rows(0)("VersaoRecepcaoEvento")
                            Case "1.00" : Configuracao.VersaoRecepcaoEvento = NFe.Classes.Servicos.Tipos.VersaoServico.Versao100
                            Case "2.00" : Configuracao.VersaoRecepcaoEvento = NFe.Classes.Servicos.Tipos.VersaoServico.Versao200
                            Case "3.10" : Configuracao.VersaoRecepcaoEvento = NFe.Classes.Servicos.Tipos.VersaoServico.Versao310
                        End Select
                        Select Case DT.Rows(0)("VersaoNfeConsultaCadastro")
                            Case "1.00" : Configuracao.VersaoNfeConsultaCadastro = NFe.Classes.Servicos.Tipos.VersaoServico.Versao100
                            Case "2.00" : Configuracao.VersaoNfeConsultaCadastro = NFe.Classes.Servicos.Tipos.VersaoServico.Versao200
                            Case "3.10" : Configuracao.VersaoNfeConsultaCadastro = NFe.Classes.Servicos.Tipos.VersaoServico.Versao310
                        End Select
                        Select Case DT.Rows(0)("VersaoNfeInutilizacao")
                            Case "1.00" : Configuracao.VersaoNfeInutilizacao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao100
                            Case "2.00" : Configuracao.VersaoNfeInutilizacao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao200
                            Case "3.10" : Configuracao.VersaoNfeInutilizacao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao310
                        End Select
                        Select Case DT.Rows(0)("VersaoNfeConsultaProtocolo")
                            Case "1.00" : Configuracao.VersaoNfeConsultaProtocolo = NFe.Classes.Servicos.Tipos.VersaoServico.Versao100
                            Case "2.00" : Configuracao.VersaoNfeConsultaProtocolo = NFe.Classes.Servicos.Tipos.VersaoServico.Versao200
                            Case "3.10" : Configuracao.VersaoNfeConsultaProtocolo = NFe.Classes.Servicos.Tipos.VersaoServico.Versao310
                        End Select
                        Select Case DT.Rows(0)("VersaoNfeStatusServico")
                            Case "1.00" : Configuracao.VersaoNfeStatusServico = NFe.Classes.Servicos.Tipos.VersaoServico.Versao100
                            Case "2.00" : Configuracao.VersaoNfeStatusServico = NFe.Classes.Servicos.Tipos.VersaoServico.Versao200
                            Case "3.10" : Configuracao.VersaoNfeStatusServico = NFe.Classes.Servicos.Tipos.VersaoServico.Versao310
                        End Select
                        Select Case DT.Rows(0)("VersaoNFeAutorizacao")
                            Case "1.00" : Configuracao.VersaoNFeAutorizacao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao100
                            Case "2.00" : Configuracao.VersaoNFeAutorizacao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao200
                            Case "3.10" : Configuracao.VersaoNFeAutorizacao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao310
                        End Select
                        Select Case DT.Rows(0)("VersaoNfeConsultaDest")
                            Case "1.00" : Configuracao.VersaoNfeConsultaDest = NFe.Classes.Servicos.Tipos.VersaoServico.Versao100
                            Case "2.00" : Configuracao.VersaoNfeConsultaDest = NFe.Classes.Servicos.Tipos.VersaoServico.Versao200
                            Case "3.10" : Configuracao.VersaoNfeConsultaDest = NFe.Classes.Servicos.Tipos.VersaoServico.Versao310
                        End Select
                        Select Case DT.Rows(0)("VersaoNFeDistribuicaoDFe")
                            Case "1.00" : Configuracao.VersaoNFeDistribuicaoDFe = NFe.Classes.Servicos.Tipos.VersaoServico.Versao100
                            Case "2.00" : Configuracao.VersaoNFeDistribuicaoDFe = NFe.Classes.Servicos.Tipos.VersaoServico.Versao200
                            Case "3.10" : Configuracao.VersaoNFeDistribuicaoDFe = NFe.Classes.Servicos.Tipos.VersaoServico.Versao310
                        End Select
                        Select Case DT.Rows(0)("VersaoNfeDownloadNF")
                            Case "1.00" : Configuracao.VersaoNfeDownloadNF = NFe.Classes.Servicos.Tipos.VersaoServico.Versao100
                            Case "2.00" : Configuracao.VersaoNfeDownloadNF = NFe.Classes.Servicos.Tipos.VersaoServico.Versao200
                            Case "3.10" : Configuracao.VersaoNfeDownloadNF = NFe.Classes.Servicos.Tipos.VersaoServico.Versao310
                        End Select
                        Select Case DT.Rows(0)("VersaoNfeRecepcao")
                            Case "1.00" : Configuracao.VersaoNfeRecepcao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao100
                            Case "2.00" : Configuracao.VersaoNfeRecepcao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao200
                            Case "3.10" : Configuracao.VersaoNfeRecepcao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao310
                        End Select
                        Select Case DT.Rows(0)("VersaoNFeRetAutorizacao")
                            Case "1.00" : Configuracao.VersaoNFeRetAutorizacao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao100
                            Case "2.00" : Configuracao.VersaoNFeRetAutorizacao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao200
                            Case "3.10" : Configuracao.VersaoNFeRetAutorizacao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao310
                        End Select
                        Select Case DT.Rows(0)("VersaoNfeRetRecepcao")
                            Case "1.00" : Configuracao.VersaoNfeRetRecepcao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao100
                            Case "2.00" : Configuracao.VersaoNfeRetRecepcao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao200
                            Case "3.10" : Configuracao.VersaoNfeRetRecepcao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao310
                        End Select
                    End If

                Case NFe.Classes.Informacoes.Identificacao.Tipos.ModeloDocumento.NFe

            End Select
            Return True
        Catch ex As Exception
            MsgErroNfe = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs a status query through ServicoNfe and logs it when GravaLogSat is set. It returns the
    ''' service's xMotivo text whatever the cStat, or the exception message.
    ''' </summary>
    Function AtivaCertificado()
        Try
            If GravaLogSat Then SatGravaLog("SOLICITACAO: ATIVAR CERTIFICADO")
            Dim retorno = ServicoNfe.NfeStatusServico
            If TratamentoSolicitacao(retorno.Retorno.cStat) Then

            End If
            If GravaLogSat Then SatGravaLog("RESPOSTA: " & retorno.Retorno.xMotivo)
            Return retorno.Retorno.xMotivo
        Catch ex As Exception
            Return ex.Message
        End Try
        
    End Function
    ''' <summary>
    ''' Returns the emitter built from the public DadosEmitente and EmitenteEndereco fields, with
    ''' the country code and name forced to fixed values. On an exception it returns the object as
    ''' it stands.
    ''' </summary>
    Private Function ObterDadosEmitente() As NFe.Classes.Informacoes.Emitente.emit
        Dim emitente As New NFe.Classes.Informacoes.Emitente.emit
        Try
            emitente = DadosEmitente
            emitente.enderEmit = EmitenteEndereco
            emitente.enderEmit.cPais = 1058
            emitente.enderEmit.xPais = "BRASIL"
            Return emitente
        Catch ex As Exception
            MsgErroNfe = ex.Message
            Return emitente
        End Try
    End Function
    ''' <summary>
    ''' Builds the ide block for a sale to the store's own state and city, using EstadoEmpresa and
    ''' CidadeEmpresa. Version-specific fields depend on Configuracao.VersaoNFeAutorizacao, so
    ''' ConfigurarModeloNota must have run first.
    ''' </summary>
    Private Function ObterIdentificacao(NumeroNotaFiscal As Integer, SerieNotaFiscal As Integer, CodigoAleatorioNotaFiscal As Integer) As NFe.Classes.Informacoes.Identificacao.ide
        Dim identificacao As New NFe.Classes.Informacoes.Identificacao.ide
        Try
            With identificacao
                .cUF = ObterCodigoMunicipio2Digitos(EstadoEmpresa)
                .natOp = "VENDA"
                .indPag = NFe.Classes.Informacoes.Identificacao.Tipos.IndicadorPagamento.ipVista
                .mod = Configuracao.ModeloDocumento
                .serie = SerieNotaFiscal      'numero da serie
                .nNF = NumeroNotaFiscal       'numero da NFC-e
                .tpNF = NFe.Classes.Informacoes.Identificacao.Tipos.TipoNFe.tnSaida
                .cMunFG = ObterCodigoMunicipio7Digitos(CidadeEmpresa, EstadoEmpresa)
                .tpEmis = NFe.Classes.Informacoes.Identificacao.Tipos.TipoEmissao.teNormal
                .tpImp = NFe.Classes.Informacoes.Identificacao.Tipos.TipoImpressao.tiNFCe
                .cNF = CodigoAleatorioNotaFiscal
                .tpAmb = Configuracao.tpAmb
                .finNFe = NFe.Classes.Informacoes.Identificacao.Tipos.FinalidadeNFe.fnNormal
                .verProc = "3.000"
            End With

            If Not identificacao.tpEmis = NFe.Classes.Informacoes.Identificacao.Tipos.TipoEmissao.teNormal Then
                identificacao.dhCont = Date.Now.ToString("yyyy-MM-ddTHH:mm:ss")
                identificacao.xJust = "CONTIGÊNCIA PARA NFe/NFCe"
            End If

            ' Version 2.00 carries date-only emission and exit dates in yyyy-MM-dd form.
            If Configuracao.VersaoNFeAutorizacao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao200 Then
                identificacao.dEmi = Date.Now.ToString("yyyy-MM-dd")
                identificacao.dSaiEnt = Date.Now.ToString("yyyy-MM-dd")
            End If

            ' Any version other than 3.10 returns here, so idDest, dhEmi and the NFC-e consumer
            ' fields are set only for 3.10.
            If Not Configuracao.VersaoNFeAutorizacao = NFe.Classes.Servicos.Tipos.VersaoServico.Versao310 Then
                Return identificacao
            Else
                identificacao.idDest = NFe.Classes.Informacoes.Identificacao.Tipos.DestinoOperacao.doInterna
                ' The zzz specifier appends the local UTC offset, so the result is a date, a time
                ' and an offset such as -03:00.
                identificacao.dhEmi = Date.Now.ToString("yyyy-MM-ddTHH:mm:sszzz")
                ' Only the NFe model gets an exit timestamp. NFC-e instead gets the in-person,
                ' final-consumer and own-application markers.
                If identificacao.mod = NFe.Classes.Informacoes.Identificacao.Tipos.ModeloDocumento.NFe Then
                    identificacao.dhSaiEnt = Date.Now.ToString("yyyy-MM-ddTHH:mm:sszzz")
                Else
                    identificacao.tpImp = NFe.Classes.Informacoes.Identificacao.Tipos.TipoImpressao.tiNFCe
                    identificacao.procEmi = NFe.Classes.Informacoes.Identificacao.Tipos.ProcessoEmissao.peAplicativoContribuinte
                    identificacao.indFinal = NFe.Classes.Informacoes.Identificacao.Tipos.ConsumidorFinal.cfConsumidorFinal
                    identificacao.indPres = NFe.Classes.Informacoes.Identificacao.Tipos.PresencaComprador.pcPresencial
                End If
                Return identificacao
            End If
            
        Catch ex As Exception
            ' A partly filled block is still returned, so GerarNFCe goes on to sign it.
            MsgErroNfe = ex.Message
            Return identificacao
        End Try
    End Function

    ''' <summary>
    ''' Emits the NFC-e of an order. Items and totals, buyer and freight and the payments come from
    ''' the same builders as the SAT receipt; number and series from gw_nfce_numero and
    ''' gw_nfce_serie. The authorised note is filed like the other NFC-e XML and recorded in
    ''' obvivik_cupom. Returns "EMITIDO COM SUCESSO", or the reason it was not authorised.
    ''' </summary>
    Function GerarNFCe(Sessao As String, NumeroPedido As String, NumeroCaixaNFCe As String, SetorVenda As String, ValorServico As String) As String
        Try
            If GravaLogSat Then SatGravaLog("SOLICITACAO: NFCE CUPOM " & NumeroPedido)
            ' An order that already has its NFC-e is answered as emitted, as the SAT receipt is.
            If ExecutaSql("select id from obvivik_cupom where excluido=0 and idloja=@0 and numero_pedido=@1 and nprot<>''", Idloja, NumeroPedido).Rows.Count > 0 Then
                Return "EMITIDO COM SUCESSO"
            End If
            ' Its Boolean result is not checked; an exception there leaves the versions as they
            ' were.
            ConfigurarModeloNota(NFe.Classes.Informacoes.Identificacao.Tipos.ModeloDocumento.NFCe)
            ' The items builder replaces infNFe, so it runs before the others fill it.
            Dim Itens As String = XmlprodProduto(NumeroPedido, SetorVenda, ValorServico)
            ' A valid result begins with a det element. Otherwise an empty string becomes a fixed
            ' message, and any other text is returned as the reason itself.
            If Not Itens.StartsWith("<det") Then
                Return If(Itens = "", "PRODUTO OU TRIBUTACAO NFCE NAO ENCONTRADA,OPERACAO CANCELADA!", Itens)
            End If
            XmldestDestinatario(NumeroPedido, SetorVenda)
            XmlpgtoFormaPagamento(NumeroPedido, SetorVenda)
            ' Number and series come back as strings and are passed to Integer parameters of
            ' ObterIdentificacao. Non-numeric text throws there and ends up as the returned
            ' message.
            Dim Numero As String = NFCeGeraNumero()
            Dim Serie As String = NFCeGeraSerie()
            _NfeNFCe.infNFe.versao = NFe.Utils.Auxiliar.VersaoServicoParaString(Configuracao.VersaoNFeAutorizacao)
            _NfeNFCe.infNFe.ide = ObterIdentificacao(Numero, Serie, Sessao)
            _NfeNFCe.infNFe.emit = ObterDadosEmitente()
            ' Signing comes after versao, ide and emit are set; a change to infNFe after this
            ' point would not be covered by the signature.
            NFe.Utils.NFe.ExtNFe.Assina(_NfeNFCe)
            ' The number stays open (finalizada=0) until the note is authorised.
            ExecutaSql("insert into gw_nfce_controle (idloja,numero_nota,serie_nota,finalizada) values (@0,@1,@2,0)", Idloja, Numero, Serie)
            nf.Clear()
            nf.Add(_NfeNFCe)
            ' Sessao is converted with CInt, so it must be numeric text; otherwise the exception
            ' message is returned.
            retornoNfe = ServicoNfe.NFeAutorizacao(CInt(Sessao), MetodoNFEcEmissao, nf)
            If Not TratamentoSolicitacao(retornoNfe.Retorno.cStat) Then
                Return retornoNfe.Retorno.xMotivo
            End If
            Dim Lote As NFe.Servicos.Retorno.RetornoNFeRetAutorizacao
            ' Polls the receipt once a second for as long as the batch reports 105 (still
            ' processing). A Nothing result from ConsultaReciboNfe returns its error at once.
            Do
                Lote = ConsultaReciboNfe(retornoNfe.Retorno.infRec.nRec)
                If Lote Is Nothing Then Return MsgErroNfe
                If Lote.Retorno.cStat <> 105 Then Exit Do
                System.Threading.Thread.Sleep(1000)
            Loop
            ' A finished batch with no protocol returns the batch reason. Otherwise only the first
            ' protocol is checked, since the batch holds one note.
            If Lote.Retorno.protNFe.Count = 0 Then Return Lote.Retorno.xMotivo
            Dim Protocolo = Lote.Retorno.protNFe(0)
            If Not TratamentoSolicitacao(Protocolo.infProt.cStat) Then
                Return Protocolo.infProt.xMotivo
            End If
            Dim Chave As String = Protocolo.infProt.chNFe
            Dim Arquivo As String = Chave & "-nfe.xml"
            ' The filed document pairs the signed note with its protocol, named after the access
            ' key, with the -nfe.xml suffix.
            ArquivaXml(New NFe.Classes.nfeProc With {.NFe = _NfeNFCe, .protNFe = Protocolo, .versao = _NfeNFCe.infNFe.versao}, Arquivo, _NfeNFCe.infNFe.ide.dhEmi, NumeroCaixaNFCe, NumeroPedido, "Emissao")
            ' Parameters are positional: fifteen values fill @0 to @14. @6 appears twice, so
            ' database_sat and database_sistema get the same yyyy-MM-dd date. Serie goes to
            ' sat_numero_serie and Numero to sat_numero_cfe.
            ExecutaSql("insert into obvivik_cupom (numero_pedido,numero_caixa,codigo_operador,nome_operador,idloja,datahora,database_sat,database_sistema,numero_sessao,msg_retorno,descricao_retorno,chave_xml,nprot,nome_arquivo,sat_numero_serie,sat_numero_cfe) values (@0,@1,@2,@3,@4,@5,@6,@6,@7,@8,@9,@10,@11,@12,@13,@14)",
                       NumeroPedido, NumeroCaixaNFCe, CodigoUsuarioAbertura, NomeUsuarioAbertura, Idloja, Date.Now, Date.Now.ToString("yyyy-MM-dd"), Sessao, Protocolo.infProt.cStat, Protocolo.infProt.xMotivo, Chave, Protocolo.infProt.nProt, Arquivo, Serie, Numero)
            ' Reached only after authorization and filing. Any earlier return or exception leaves
            ' the control row at finalizada=0.
            ExecutaSql("update gw_nfce_controle set finalizada=1 where idloja=@0 and numero_nota=@1 and serie_nota=@2", Idloja, Numero, Serie)
            If GravaLogSat Then SatGravaLog("RESPOSTA: " & Protocolo.infProt.xMotivo)
            Return "EMITIDO COM SUCESSO"
        Catch ex As Exception
            MsgErroNfe = ex.Message
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Cancels the NFC-e recorded in obvivik_cupom for the order and records the event in
    ''' obvivik_cancelamento. Returns "OPERACAO REALIZADA COM SUCESSO", or the reason.
    ''' </summary>
    Function CancelarNFe(Sessao As String, NumeroPedido As String, NumeroCaixaNFCe As String, SetorVenda As String, ValorServico As String) As String
        Try
            If GravaLogSat Then SatGravaLog("SOLICITACAO: NFCE CANCELAR CUPOM " & NumeroPedido)
            ' Matches the order either by its own number or by numero_pedido_base. Only authorized
            ' rows are considered, and the newest by id comes first, so row 0 is the latest note.
            Dim Cupom As DataTable = ExecutaSql("select chave_xml,nprot from obvivik_cupom where excluido=0 and idloja=@0 and (numero_pedido=@1 or numero_pedido_base=@1) and nprot<>'' order by id desc", Idloja, NumeroPedido)
            If Cupom.Rows.Count = 0 Then
                Return "NFCE DO PEDIDO NAO ENCONTRADA,OPERACAO CANCELADA!"
            End If
            Dim Chave As String = Cupom.Rows(0)("chave_xml")
            ' Sessao must be numeric text for CInt. The justification is fixed and the emitter
            ' CNPJ comes from DadosEmitente.
            Dim Retorno = ServicoNfe.RecepcaoEventoCancelamento(CInt(Sessao), 1, Cupom.Rows(0)("nprot"), Chave, "CANCELAMENTO DO CUPOM SOLICITADO PELO CAIXA", DadosEmitente.CNPJ)
            If Not TratamentoSolicitacao(Retorno.Retorno.cStat) Then
                Return Retorno.Retorno.xMotivo
            End If
            ' The batch status is checked first, then only the first event result, since one
            ' cancellation is sent per call.
            Dim Evento = Retorno.Retorno.retEvento(0).infEvento
            If Not TratamentoSolicitacao(Evento.cStat) Then
                Return Evento.xMotivo
            End If
            Dim Arquivo As String = Chave & "-can.xml"
            ' The registration time is parsed with CDate and rewritten without offset before
            ' filing. The file name is the access key with the -can.xml suffix.
            ArquivaXml(Retorno.Retorno, Arquivo, CDate(Evento.dhRegEvento).ToString("yyyy-MM-ddTHH:mm:ss"), NumeroCaixaNFCe, NumeroPedido, "Cancelamento")
            ' cod_referencia_msg receives the event protocol number.
            ExecutaSql("insert into obvivik_cancelamento (numero_pedido,numero_caixa,codigo_operador,nome_operador,idloja,datahora,numero_sessao,msg_retorno,descricao_retorno,cod_referencia_msg,chave_xml,nome_arquivo) values (@0,@1,@2,@3,@4,@5,@6,@7,@8,@9,@10,@11)",
                       NumeroPedido, NumeroCaixaNFCe, CodigoUsuarioAbertura, NomeUsuarioAbertura, Idloja, Date.Now, Sessao, Evento.cStat, Evento.xMotivo, Evento.nProt, Chave, Arquivo)
            If GravaLogSat Then SatGravaLog("RESPOSTA: " & Evento.xMotivo)
            Return "OPERACAO REALIZADA COM SUCESSO"
        Catch ex As Exception
            MsgErroNfe = ex.Message
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Voids an NFC-e number range, given as "series|first|last", and records it in
    ''' gw_nfce_inutilizacao. Returns "OPERACAO REALIZADA COM SUCESSO", or the reason.
    ''' </summary>
    Function InutilizarNFe(Sessao As String, FaixaNumeracao As String, NumeroCaixaNFCe As String, SetorVenda As String, ValorServico As String) As String
        Try
            If GravaLogSat Then SatGravaLog("SOLICITACAO: NFCE INUTILIZACAO " & FaixaNumeracao)
            ' For example, "1|10|12" gives series 1 and numbers 10 to 12. With fewer than three
            ' parts, the index or CInt conversion throws and the exception text is returned.
            Dim Faixa() As String = Split(FaixaNumeracao, "|")
            ' The year passed is the current year in two digits.
            Dim Retorno = ServicoNfe.NfeInutilizacao(DadosEmitente.CNPJ, Date.Now.ToString("yy"), NFe.Classes.Informacoes.Identificacao.Tipos.ModeloDocumento.NFCe, CInt(Faixa(0)), CInt(Faixa(1)), CInt(Faixa(2)), "NUMERACAO DA NFCE NAO UTILIZADA")
            Dim Inutilizacao = Retorno.Retorno.infInut
            If Not TratamentoSolicitacao(Inutilizacao.cStat) Then
                Return Inutilizacao.xMotivo
            End If
            ' The example range is filed as 1-10-12-inu.xml.
            Dim Arquivo As String = Faixa(0) & "-" & Faixa(1) & "-" & Faixa(2) & "-inu.xml"
            ' Voiding has no order, so an empty order number is filed.
            ArquivaXml(Retorno.Retorno, Arquivo, CDate(Inutilizacao.dhRecbto).ToString("yyyy-MM-ddTHH:mm:ss"), NumeroCaixaNFCe, "", "Inutilizacao")
            ExecutaSql("insert into gw_nfce_inutilizacao (idloja,numero_caixa,datahora,serie_nota,nnfini,nnffin,numero_protocolo,xmotivo) values (@0,@1,@2,@3,@4,@5,@6,@7)",
                       Idloja, NumeroCaixaNFCe, Date.Now, Faixa(0), Faixa(1), Faixa(2), Inutilizacao.nProt, Inutilizacao.xMotivo)
            If GravaLogSat Then SatGravaLog("RESPOSTA: " & Inutilizacao.xMotivo)
            Return "OPERACAO REALIZADA COM SUCESSO"
        Catch ex As Exception
            MsgErroNfe = ex.Message
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Writes a document of the NFC-e jobs to Sat\NFeNFCe and files it as the other NFC-e XML.
    ''' </summary>
    Private Sub ArquivaXml(Documento As Object, Arquivo As String, DataHora As String, NumeroCaixaNFCe As String, NumeroPedido As String, LocalEmissao As String)
        ' Serializes the library object to XML under the Sat\NFeNFCe folder beside the executable.
        ' Exceptions are not caught here, so they reach the calling method's handler.
        NFe.Utils.FuncoesXml.ClasseParaArquivoXml(Documento, Application.StartupPath & "\Sat\NFeNFCe\" & Arquivo)
        GravaNFePastaPadrao(DataHora, NumeroCaixaNFCe, NumeroPedido, Arquivo, LocalEmissao)
    End Sub

    ''' <summary>
    ''' Runs the NFC-e jobs' own SQL with its values as parameters @0, @1, ...
    ''' </summary>
    Private Function ExecutaSql(Sql As String, ParamArray Valores() As Object) As DataTable
        ' Opens a new connection for each call, and the Using block closes it on exit or
        ' exception.
        Dim Tabela As New DataTable
        Using Conexao As New MySql.Data.MySqlClient.MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
            Conexao.Open()
            Dim Comando As New MySql.Data.MySqlClient.MySqlCommand(Sql, Conexao)
            ' Parameter names come from each value's position, so @0 is the first value after Sql.
            ' A placeholder may repeat in the text without an extra value.
            For i As Integer = 0 To Valores.Length - 1
                Comando.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter With {.ParameterName = "@" & i, .Value = Valores(i)})
            Next
            ' Loads the reader's result set; for insert and update statements the table comes back
            ' empty.
            Tabela.Load(Comando.ExecuteReader())
        End Using
        Return Tabela
    End Function

End Class
