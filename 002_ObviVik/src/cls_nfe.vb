' Loads a store's fiscal settings from MySQL into the NFe library's service configuration and uses
' them to call two SEFAZ services: invalidating a range of invoice numbers and sending a
' correction letter event for an issued invoice. Callers set the public properties first (store
' id, control number, range, series, reason text) and then call InutilizacaoNFe or
' CartaCorrecaoNFe. Each of these begins with ConfiguraNFeNFCe, so the configuration is reloaded
' from the database on every operation. Errors come back as text: the Boolean helpers store a
' message in _ocorrencia, and the public operations return "OK", SEFAZ's xMotivo, that message or
' an exception message. Accepted results are saved as new rows in gw_nota_inutilizacao or
' gw_nota_evento.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports NFe
Imports NFe.Classes
Imports NFe.Utils
Imports NFe.Servicos
Imports NFe.Servicos.Retorno

Partial Public Class cls_nfe


    Dim produtoItem As New NFe.Classes.Informacoes.Detalhe.prod
    Dim urlConsulta As String
    Dim objNFeNFCe As New NfeNFCe
    'varivaveis oficiais
    ' cabeçalho
    Private NFeConfig As NFe.Utils.ConfiguracaoServico
    Private InformacaoNota As New NFe.Classes.Informacoes.infNFe
    Private produtoAcumulado As New NFe.Classes.Informacoes.Detalhe.det
    Private produtoGeral As New NFe.Classes.Informacoes.infNFe
    ' informações em geral da nota
    Private IdentificacaoNfe As New NFe.Classes.Informacoes.Identificacao.ide
    ' informações do destinatária
    Private informacaoDestinatario As New NFe.Classes.Informacoes.Destinatario.dest(NFe.Classes.Servicos.Tipos.VersaoServico.ve310)
    'informações do emitente
    Private informacaoEmitente As New NFe.Classes.Informacoes.Emitente.emit
    'informações do frete
    Private informacoesFrete As New NFe.Classes.Informacoes.Transporte.transp
    'informações complementares da nota
    Private informacoesComplementares As New NFe.Classes.Informacoes.Observacoes.infAdic
    'informações do total
    Private totalNfe As New NFe.Classes.Informacoes.Total.total
    ' informações do faturamento itens
    Private itemFaturamento As New NFe.Classes.Informacoes.Cobranca.dup
    Private listaFaturamento As New List(Of NFe.Classes.Informacoes.Cobranca.dup)
    'pagamento 
    Private pagList As New List(Of NFe.Classes.Informacoes.Pagamento.pag)
    'informações do codigo de cobrança
    Private cobrancaNfe As New NFe.Classes.Informacoes.Cobranca.cobr

    Private listaNFeNFCe As New List(Of NFe.Classes.NFe)
    Private retornoNfe As NFe.Servicos.Retorno.RetornoNFeAutorizacao

    Private docReferenciado As New NFe.Classes.Informacoes.Identificacao.NFref

    Private impostoGeral As New NFe.Classes.Informacoes.Detalhe.Tributacao.imposto

    Private utilitarios As New cls_utilitarios

    Dim numeroNotaFiscal As Double
    Dim numeroSerieNotaFiscal As Double

    'variaveis uteis
    Dim _numeroControle As Double
    ''' <summary>
    ''' Store id that selects the rows of gw_configuracao, gw_nota_configuracao and
    ''' gw_nota_identificacao. It is concatenated into the SQL text inside quotes, so a value of 3
    ''' becomes idloja='3'. It must be set before any operation is called.
    ''' </summary>
    Dim _idLojaCadastro As Double
    Dim _moduloDocumento As NFeModulo
    ''' <summary>
    ''' Last error message. The Boolean helpers write it before they return False, and the
    ''' string-returning operations pass it back to the caller as their result.
    ''' </summary>
    Dim _ocorrencia As String
    Dim _retornoConfimado As Boolean
    Dim _retornoCodigo As String
    Dim _retornoMensagem As String

    Dim _camihoProvedor As String

    'cancelamento
    Dim _motivoCancelamento As String

    'inutilização númeração

    Dim _inutilizacaoInicio As Integer
    ''' <summary>
    ''' The range ends and the series are sent as given to the invalidation service. When SEFAZ
    ''' accepts, the same three values are written to gw_nota_inutilizacao.
    ''' </summary>
    Dim _inutilizacaoFinal As Integer
    Dim _inutilizacaoSerie As Integer
    Dim _inutilizacaoMotivo As String
    Dim _inutilizacaoModelo As NFe.Classes.Informacoes.Identificacao.Tipos.ModeloDocumento
    ''' <summary>
    ''' CNPJ sent as the first argument of the invalidation request. Unlike the correction letter,
    ''' it is not taken from the emitter data.
    ''' </summary>
    Dim _inutilizacaoCnpj As String

    'Inutilização de númeração
    Public Property InutilizacaoCnpj() As String
        Get
            Return Me._inutilizacaoCnpj
        End Get
        Set(ByVal value As String)
            Me._inutilizacaoCnpj = value
        End Set
    End Property
    Public Property InutilizacaoModelo() As NFe.Classes.Informacoes.Identificacao.Tipos.ModeloDocumento
        Get
            Return Me._inutilizacaoModelo
        End Get
        Set(ByVal value As NFe.Classes.Informacoes.Identificacao.Tipos.ModeloDocumento)
            Me._inutilizacaoModelo = value
        End Set
    End Property
    Public Property inutilizacaoMotivo() As String
        Get
            Return Me._inutilizacaoMotivo
        End Get
        Set(ByVal value As String)
            Me._inutilizacaoMotivo = value
        End Set
    End Property
    Public Property InutilizacaoSerie() As Integer
        Get
            Return Me._inutilizacaoSerie
        End Get
        Set(ByVal value As Integer)
            Me._inutilizacaoSerie = value
        End Set
    End Property
    Public Property InutilizacaoFinal() As Integer
        Get
            Return Me._inutilizacaoFinal
        End Get
        Set(ByVal value As Integer)
            Me._inutilizacaoFinal = value
        End Set
    End Property
    Public Property InutilizacaoInicio() As Integer
        Get
            Return Me._inutilizacaoInicio
        End Get
        Set(ByVal value As Integer)
            Me._inutilizacaoInicio = value
        End Set
    End Property

    '   Cancelamento
    Public Property MotivoCancelamento() As String
        Get
            ' CartaCorrecaoNFe sends this value as the correction text of the event.
            Return Me._motivoCancelamento
        End Get
        Set(ByVal value As String)
            Me._motivoCancelamento = value
        End Set
    End Property

    Public Property CamihoProvedor() As String
        Get
            Return Me._camihoProvedor
        End Get
        Set(ByVal value As String)
            Me._camihoProvedor = value
        End Set
    End Property
    Public Property RetornoMensagem() As String
        Get
            Return Me._retornoMensagem
        End Get
        Set(ByVal value As String)
            Me._retornoMensagem = value
        End Set
    End Property
    Public Property RetornoCodigo() As String
        Get
            Return Me._retornoCodigo
        End Get
        Set(ByVal value As String)
            Me._retornoCodigo = value
        End Set
    End Property

    Public Property RetornoConfimado() As Boolean
        Get
            Return Me._retornoConfimado
        End Get
        Set(ByVal value As Boolean)
            Me._retornoConfimado = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the message held in _ocorrencia, for example the reason a configuration load failed.
    ''' </summary>
    Public Property Ocorrencia() As String
        Get
            Return Me._ocorrencia
        End Get
        Set(ByVal value As String)
            Me._ocorrencia = value
        End Set
    End Property
    Public Property ModuloDocumento() As NFeModulo
        Get
            Return Me._moduloDocumento
        End Get
        Set(ByVal value As NFeModulo)
            Me._moduloDocumento = value
        End Set
    End Property

    Public Property IdLojaCadastro() As Double
        Get
            Return Me._idLojaCadastro
        End Get
        Set(ByVal value As Double)
            Me._idLojaCadastro = value
        End Set
    End Property
    ''' <summary>
    ''' Together with IdLojaCadastro, identifies the invoice row in gw_nota_identificacao that
    ''' CartaCorrecaoNFe corrects.
    ''' </summary>
    Public Property NumeroControle() As Double
        Get
            Return Me._numeroControle
        End Get
        Set(ByVal value As Double)
            Me._numeroControle = value
        End Set
    End Property

    Public Function ConfiguraServicoNFeNFCe() As Boolean
        Try

        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds the service settings in two database steps, first the certificate row and then the
    ''' active invoice-configuration row. It returns True only when both rows exist, the serial is
    ''' non-empty and the state code is known. On False, _ocorrencia names the failed check, and
    ''' NFeConfig may already be partly overwritten.
    ''' </summary>
    Function ConfiguraNFeNFCe() As Boolean
        Try


            ' Instancia is the library's shared configuration object, so values written here are
            ' what the ServicosNFe instances created later will see. Any field not written here
            ' keeps its earlier value.
            NFeConfig = NFe.Utils.ConfiguracaoServico.Instancia


            Dim dataConfiguracao As New DataTable

            Dim versaoNota As String = ""

            'dados referentes a nota fiscal,codigo de estado,tipo de ambinete,versão e etc..

            dataConfiguracao = RealizaConecaoMysqlDinamicaDataTable("select * from gw_configuracao where idloja='" & _idLojaCadastro & "'", 1)

            ' Only the first row is read; any other rows for the same store are ignored.
            If dataConfiguracao.Rows.Count > 0 Then

                NFeConfig.Certificado.Serial = dataConfiguracao.Rows(0)("certificado_serial")
                NFeConfig.TimeOut = 90000

                NFeConfig.tpEmis = NFe.Classes.Informacoes.Identificacao.Tipos.TipoEmissao.teNormal

                ' XML output and schemas are resolved relative to the executable's folder. With
                ' SalvarXmlServicos set to True, the exchanged service XML is saved under the
                ' Emissao folder.
                NFeConfig.DiretorioSalvarXml = Application.StartupPath & "\Sat\NFeNFCe\Emissao"
                NFeConfig.DiretorioSchemas = Application.StartupPath & "\Sat\NFeNFCe\Schemas"
                NFeConfig.SalvarXmlServicos = True

                ' The serial is checked only after it has been copied into NFeConfig. An empty
                ' serial therefore still replaces the previous one before the method returns
                ' False.
                If dataConfiguracao.Rows(0)("certificado_serial") = "" Then
                    _ocorrencia = "Certificado não foi configurado,operação cancelada!"
                    Return False
                End If


            Else
                _ocorrencia = "Não foi possível selecionar a configuração da empresa,operação cancelada!"
                Return False

            End If

            'reutiliza a def=sa variavel de conexão

            dataConfiguracao = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_configuracao where idloja='" & _idLojaCadastro & "' and ativo=1", 1)

            ' Only a row with ativo=1 counts, and the first such row decides the environment,
            ' model, state and version.
            If dataConfiguracao.Rows.Count > 0 Then

                ' Only the exact text PRODUÇÃO selects production; any other value, including a
                ' blank, selects homologation.
                If dataConfiguracao.Rows(0)("ambiente") = "PRODUÇÃO" Then
                    NFeConfig.tpAmb = NFe.Classes.Informacoes.Identificacao.Tipos.TipoAmbiente.taProducao
                Else
                    NFeConfig.tpAmb = NFe.Classes.Informacoes.Identificacao.Tipos.TipoAmbiente.taHomologacao

                End If

                ' Model 55 selects NF-e; every other value, such as 65, is treated as NFC-e.
                If dataConfiguracao.Rows(0)("modelo_documento") = "55" Then
                    NFeConfig.ModeloDocumento = NFe.Classes.Informacoes.Identificacao.Tipos.ModeloDocumento.NFe
                Else
                    NFeConfig.ModeloDocumento = NFe.Classes.Informacoes.Identificacao.Tipos.ModeloDocumento.NFCe
                End If

                ' verifica codigo de estado para uso na configuração
                Select Case dataConfiguracao.Rows(0)("estado")
                    ' Each listed two-letter code sets the matching Estado member. An unlisted or
                    ' blank code falls to Case Else, which ends the method with False after tpAmb
                    ' and the model have already been set.
                    Case "AC"
                        NFeConfig.cUF = NFe.Classes.Estado.AC

                    Case "AL"
                        NFeConfig.cUF = NFe.Classes.Estado.AL

                    Case "AM"
                        NFeConfig.cUF = NFe.Classes.Estado.AM

                    Case "AP"
                        NFeConfig.cUF = NFe.Classes.Estado.AP

                    Case "BA"
                        NFeConfig.cUF = NFe.Classes.Estado.BA

                    Case "CE"
                        NFeConfig.cUF = NFe.Classes.Estado.CE


                    Case "DF"
                        NFeConfig.cUF = NFe.Classes.Estado.DF

                    Case "ES"
                        NFeConfig.cUF = NFe.Classes.Estado.ES

                    Case "GO"
                        NFeConfig.cUF = NFe.Classes.Estado.GO

                    Case "MA"
                        NFeConfig.cUF = NFe.Classes.Estado.MA

                    Case "MS"
                        NFeConfig.cUF = NFe.Classes.Estado.MS

                    Case "MT"
                        NFeConfig.cUF = NFe.Classes.Estado.MT

                    Case "MG"
                        NFeConfig.cUF = NFe.Classes.Estado.MG


                    Case "PA"
                        NFeConfig.cUF = NFe.Classes.Estado.PA

                    Case "PB"
                        NFeConfig.cUF = NFe.Classes.Estado.PB

                    Case "PE"
                        NFeConfig.cUF = NFe.Classes.Estado.PE

                    Case "PI"
                        NFeConfig.cUF = NFe.Classes.Estado.PI

                    Case "PR"
                        NFeConfig.cUF = NFe.Classes.Estado.PR

                    Case "RJ"
                        NFeConfig.cUF = NFe.Classes.Estado.RJ

                    Case "RN"
                        NFeConfig.cUF = NFe.Classes.Estado.RN


                    Case "RO"
                        NFeConfig.cUF = NFe.Classes.Estado.RO

                    Case "RR"
                        NFeConfig.cUF = NFe.Classes.Estado.RR

                    Case "RS"
                        NFeConfig.cUF = NFe.Classes.Estado.RS

                    Case "SC"
                        NFeConfig.cUF = NFe.Classes.Estado.SC

                    Case "SE"
                        NFeConfig.cUF = NFe.Classes.Estado.SE

                    Case "SP"
                        NFeConfig.cUF = NFe.Classes.Estado.SP

                    Case "TO"
                        NFeConfig.cUF = NFe.Classes.Estado.TO
                    Case Else
                        _ocorrencia = "Estado para configuração não foi encontrado,operação cancelada!"
                        Return False


                End Select


                ' The version is kept as text and compared below against exact strings, so 3.01
                ' matches but 3.1 or 4.00 does not.
                versaoNota = dataConfiguracao.Rows(0)("versao")

            Else
                _ocorrencia = "Não foi encontrado a configuração da nota fiscal,operação cancelada!"
                Return False


            End If

            ' Versões dos serviços da NFeConfig

            'Id para a autorizaçao
            Select Case NFeConfig.cUF

                ' Service versions are set only for SP with version 3.01. For any other state or
                ' version, the version fields keep whatever the shared configuration held before,
                ' and the method still returns True.
                Case NFe.Classes.Estado.SP
                    Select Case versaoNota
                        Case "3.01"
                            NFeConfig.VersaoNFeAutorizacao = NFe.Classes.Servicos.Tipos.VersaoServico.ve310
                            NFeConfig.VersaoNfeConsultaCadastro = NFe.Classes.Servicos.Tipos.VersaoServico.ve200
                            NFeConfig.VersaoNfeConsultaDest = NFe.Classes.Servicos.Tipos.VersaoServico.ve310
                            NFeConfig.VersaoNfeConsultaProtocolo = NFe.Classes.Servicos.Tipos.VersaoServico.ve310
                            NFeConfig.VersaoNFeDistribuicaoDFe = NFe.Classes.Servicos.Tipos.VersaoServico.ve310
                            NFeConfig.VersaoNfeDownloadNF = NFe.Classes.Servicos.Tipos.VersaoServico.ve310
                            NFeConfig.VersaoNfeInutilizacao = NFe.Classes.Servicos.Tipos.VersaoServico.ve310
                            NFeConfig.VersaoNfeRecepcao = NFe.Classes.Servicos.Tipos.VersaoServico.ve310
                            NFeConfig.VersaoNFeRetAutorizacao = NFe.Classes.Servicos.Tipos.VersaoServico.ve310
                            NFeConfig.VersaoNfeRetRecepcao = NFe.Classes.Servicos.Tipos.VersaoServico.ve310
                            NFeConfig.VersaoNfeStatusServico = NFe.Classes.Servicos.Tipos.VersaoServico.ve310
                            ' In this branch events such as the correction letter use version
                            ' 1.00, ConsultaCadastro uses 2.00 and the other services use 3.10.
                            NFeConfig.VersaoRecepcaoEvento = NFe.Classes.Servicos.Tipos.VersaoServico.ve100

                    End Select
            End Select

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False

        End Try


    End Function

    ''' <summary>
    ''' Asks SEFAZ to invalidate the numbers from InutilizacaoInicio to InutilizacaoFinal of
    ''' InutilizacaoSerie for InutilizacaoCnpj and logs an accepted reply. It returns OK on
    ''' acceptance, xMotivo on refusal, or the configuration or exception message.
    ''' </summary>
    Function InutilizacaoNFe() As String

        Try

            If ConfiguraNFeNFCe() = False Then
                Return _ocorrencia
            End If


            ' The service object is created only after configuration has succeeded, so it uses the
            ' settings just loaded.
            Dim servicos As New ServicosNFe(NFeConfig)

            Dim dataNfe As New DataTable

            Dim aleatorioReferenciaNota As Integer
            Dim referenciaSequencialNotaInutilizacao As Double

            aleatorioReferenciaNota = GeraNumeroAleatorio()

            'gera referencia para cancelamento nota fiscal

            referenciaSequencialNotaInutilizacao = 0

            Dim retornoInutilizacao As RetornoNfeInutilizacao


            ' The year argument is the last two digits of the local clock's current year. The
            ' model comes from NFeConfig, that is, from gw_nota_configuracao.
            retornoInutilizacao = servicos.NfeInutilizacao(_inutilizacaoCnpj, Date.Now.ToString("yy"), _
                                                                            NFeConfig.ModeloDocumento, _
                                                                            _inutilizacaoSerie, _
                                                                            _inutilizacaoInicio, _
                                                                            _inutilizacaoFinal, _
                                                                            _inutilizacaoMotivo)

            ' TrataRetornoNfe decides from cStat whether the reply counts as accepted. If the
            ' reply has no infInut, the resulting exception is caught and its message is returned.
            If TrataRetornoNfe(retornoInutilizacao.Retorno.infInut.cStat) = True Then

                If TrataRetornoNfe(retornoInutilizacao.Retorno.infInut.cStat) = True Then

                    ' The log row uses the fixed operator code 99998 and the name GERENCIADOR. It
                    ' maps tpAmb 2 to HOMOLOGAÇÃO and any other value to PRODUÇÃO. xMotivo is
                    ' turned from Nothing into an empty string and then escaped, so quotes in
                    ' SEFAZ's text do not break the statement.
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_nota_inutilizacao " & _
                                                         "(idloja,numero_caixa,codigo_operador,nome_operador,ambiente,numero_inicial,numero_final,numero_serie,datahora,cstat,numero_protocolo,msg_sefaz,estado,modelo) " & _
                                                         "values " & _
                                                         "('" & _idLojaCadastro & "','" & NumeroCaixa & "','" & "99998" & "','" & "GERENCIADOR" & "','" & IIf(NFeConfig.tpAmb = 2, "HOMOLOGAÇÃO", "PRODUÇÃO") & "','" & _inutilizacaoInicio & "','" & _inutilizacaoFinal & "','" & _inutilizacaoSerie & "','" & FormataDataHoraMysql(retornoInutilizacao.Retorno.infInut.dhRecbto) & "','" & retornoInutilizacao.Retorno.infInut.cStat & "','" & retornoInutilizacao.Retorno.infInut.nProt & "','" & MySqlHelper.EscapeString(If(retornoInutilizacao.Retorno.infInut.xMotivo, "")) & "','" & NFeConfig.cUF & "','" & NFeConfig.ModeloDocumento & "')", 1)

                    Return "OK"
                Else
                    Return retornoInutilizacao.Retorno.infInut.xMotivo
                End If
            End If
            ' Reached when the first status check fails; SEFAZ's refusal text becomes the result.
            Return retornoInutilizacao.Retorno.infInut.xMotivo


        Catch ex As Exception
            Return ex.Message
        End Try

    End Function
    ''' <summary>
    ''' Sends a correction letter event for the invoice chosen by IdLojaCadastro and NumeroControle
    ''' and records the accepted event in gw_nota_evento. It returns OK on success or when the
    ''' invoice is flagged gerada_excluida. Otherwise it returns the refusal text or an error
    ''' message.
    ''' </summary>
    Function CartaCorrecaoNFe() As String

        Try

            ' chamando as configurações basicas para realizar consulta na sefaz
            If ConfiguraNFeNFCe() = False Then
                Return _ocorrencia
            End If

            ' Recipient and emitter data are loaded before sending; the CNPJ passed with the event
            ' is read from informacaoEmitente after ObterDadosEmitente returns.
            If Not ObterDadosDestinatario() Then
                Return _ocorrencia
            End If

            If Not ObterDadosEmitente() Then
                Return _ocorrencia
            End If

            Dim servicos As New ServicosNFe(NFeConfig)


            Dim dataNfe As New DataTable

            Dim aleatorioReferenciaNota As Integer
            Dim referenciaSequencialNota As Double
            Dim retornoWSSEFAZ As RetornoRecepcaoEvento

            ' This random number is passed as the first argument of every attempt and stays the
            ' same across retries. Only the sequence number changes between attempts.
            aleatorioReferenciaNota = GeraNumeroAleatorio()

            'gera referencia para cancelamento nota fiscal

            referenciaSequencialNota = GeraNumeroSequencialCancelamento()
            ' Only non-excluded rows for this store and control number are considered, and only
            ' the first one is used. Its chNFe identifies the invoice to SEFAZ.
            dataNfe = RealizaConecaoMysqlDinamicaDataTable _
                            ("select * from gw_nota_identificacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
            If dataNfe.Rows.Count > 0 Then
                ' A row flagged gerada_excluida returns OK without contacting SEFAZ or writing an
                ' event.
                If dataNfe.Rows(0)("gerada_excluida") = "1" Then

                    Return "OK"

                End If

                ' The request is repeated only when the event comes back with cStat 573, each time
                ' with the sequence one higher. For example, starting at 1, a 573 on 1 retries
                ' with 2, and a 573 on 2 retries with 3. Every other outcome returns, so the loop
                ' goes on as long as 573 keeps coming back.
                Do
                    retornoWSSEFAZ = servicos.RecepcaoEventoCartaCorrecao(aleatorioReferenciaNota, referenciaSequencialNota, dataNfe.Rows(0)("chNFe"), _motivoCancelamento, informacaoEmitente.CNPJ)

                    ' Status is checked at two levels: first the batch cStat, then the cStat of
                    ' the first entry in retEvento.
                    If TrataRetornoNfe(retornoWSSEFAZ.Retorno.cStat) = True Then

                        ' An accepted batch with an empty retEvento list returns a fixed message
                        ' and is not retried.
                        If retornoWSSEFAZ.Retorno.retEvento.Count > 0 Then

                            If retornoWSSEFAZ.Retorno.retEvento(0).infEvento.cStat = 573 Then
                                referenciaSequencialNota = referenciaSequencialNota + 1
                            Else
                                If TrataRetornoNfe(retornoWSSEFAZ.Retorno.retEvento(0).infEvento.cStat) = True Then

                                    ' The saved numero_evento is the sequence that was finally
                                    ' accepted, after any 573 retries. tpAmb 1 maps to PRODUÇÃO
                                    ' and any other value to HOMOLOGAÇÃO. datahora comes from
                                    ' ObterDataHoraPadraoMysql, while datahora_registro is SEFAZ's
                                    ' own registration time.
                                    RealizaConecaoMysqlDinamicaDataTable _
                                        ("insert into gw_nota_evento " & _
                                        "(idloja,numero_caixa,codigo_operador,nome_operador,ambiente,numero_evento,numero_nota,numero_serie,numero_controle,numero_orcamento,datahora,chave_nfe," & _
                                        "cstat,datahora_registro,id_prot,numero_protocolo,tipo_evento,evento,msg_sefaz) " & _
                                                    "values " & _
                                        "('" & _idLojaCadastro & "','" & NumeroCaixa & "','" & "99998" & "','" & "GERENCIADOR" & "','" & IIf(NFeConfig.tpAmb = 1, "PRODUÇÃO", "HOMOLOGAÇÃO") & "','" & referenciaSequencialNota & "','" & dataNfe.Rows(0)("numero_nota") & "','" & dataNfe.Rows(0)("numero_serie") & "','" & dataNfe.Rows(0)("numero_controle") & "','" & dataNfe.Rows(0)("numero_orcamento") & "','" & ObterDataHoraPadraoMysql() & "','" & dataNfe.Rows(0)("chNFe") & "','" & _
                                        retornoWSSEFAZ.Retorno.retEvento(0).infEvento.cStat & "','" & FormataDataHoraMysql(retornoWSSEFAZ.Retorno.retEvento(0).infEvento.dhRegEvento) & "','" & _
                                        retornoWSSEFAZ.Retorno.retEvento(0).infEvento.Id & "','" & retornoWSSEFAZ.Retorno.retEvento(0).infEvento.nProt & "','" & retornoWSSEFAZ.Retorno.retEvento(0).infEvento.tpEvento & "','" & MySqlHelper.EscapeString(If(retornoWSSEFAZ.Retorno.retEvento(0).infEvento.xEvento, "")) & "','" & MySqlHelper.EscapeString(If(retornoWSSEFAZ.Retorno.retEvento(0).infEvento.xMotivo, "")) & "')", 1)
                                    Return "OK"

                                Else
                                    Return retornoWSSEFAZ.Retorno.retEvento(0).infEvento.xMotivo
                                End If
                            End If
                        Else
                            Return "NÃO FOI POSSÍVEL SELECIONAR OS DADOS DA NOTA FISCAL,OPERAÇÃO CANCELADA!"
                        End If

                    Else
                        ' SEFAZ refused the batch as a whole, so the batch's own xMotivo is
                        ' returned rather than an event's.
                        Return retornoWSSEFAZ.Retorno.xMotivo
                    End If
                Loop


            Else
                ' No matching non-excluded invoice row was found, so nothing is sent.
                Return "Não foi possível selecionar os dados da nota fiscal,operação cancelada!"
            End If

        Catch ex As Exception
            Return ex.Message

        End Try

    End Function


End Class
