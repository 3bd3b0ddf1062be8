' Issues and cancels NFe/NFC-e documents for cls_nfe through the NFe library's ServicosNFe and a
' MySQL database, reporting success as "OK" and any failure as text. GerarNFeNFCe fills
' NFeNFCe._NfeNFCe.infNFe from class fields loaded by the Obter* helpers, signs it, queues it in
' listaNFeNFCe and calls NFeProcessa. NFeProcessa sends the batch, polls for the protocol, writes
' the nfeProc XML, requests the DANFE PDF from a PHP page, copies the files and stores paths and
' protocol in gw_nota_identificacao. CancelarNFeNFCe later reads that row's nProt and chNFe to
' send the cancellation event and logs it in gw_nota_evento. The methods share _idLojaCadastro,
' _numeroControle, NFeConfig and _ocorrencia, which carries the failure text.
Imports NFe.Classes
Imports NFe.Utils
Imports NFe.Servicos
Imports NFe.Servicos.Retorno
Imports NFe.Classes.Informacoes.Destinatario
Imports System.IO
Imports MySql.Data.MySqlClient

Partial Public Class cls_nfe
    ''' <summary>
    ''' Document under construction; GerarNFeNFCe fills its infNFe, and NFeProcessa and
    ''' VerificaNFeDuplicada read ide.cNF, nNF and serie back from it.
    ''' </summary>
    Private NFeNFCe As New NfeNFCe

    ''' <summary>
    ''' Returns "OK" when the event is accepted or the note is already flagged as cancelled;
    ''' otherwise returns the SEFAZ xMotivo, a fixed message or the exception text. Configuration,
    ''' recipient and issuer must load first, because the event carries the issuer's CNPJ.
    ''' </summary>
    Public Function CancelarNFeNFCe() As String

        Try

            If (ConfiguraNFeNFCe() = False) Then
                Return _ocorrencia
            End If


            If (ObterDadosDestinatario() = False) Then
                Return _ocorrencia
            End If


            If (ObterDadosEmitente() = False) Then
                Return _ocorrencia
            End If


            Dim servico As New ServicosNFe(NFeConfig)
            Dim tabela As New DataTable
            Dim idLote As Integer
            Dim numeroSequencialEvento As Double
            ' The batch id is random; the event sequence number is tracked separately.
            idLote = GeraNumeroAleatorio()
            numeroSequencialEvento = GeraNumeroSequencialCancelamento()
            ' Sending starts from sequence 1; the 573 branch below raises it one step per resend.
            numeroSequencialEvento = 1


            ' Only the first active row for this store and control number is used; its nProt and
            ' chNFe are the values NFeProcessa stored at authorization.
            tabela = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_identificacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
            If (tabela.Rows.Count > 0) Then
                ' A note already marked "1" returns "OK" without contacting the service, so
                ' repeating a cancellation does not resend the event.
                If (tabela.Rows(0).Item("gerada_excluida") = "1") Then
                    Return "OK"
                End If

' Resend target for the 573 case; the same batch id, key and protocol are reused each time.
REENVIA_CANCELAMENTO_PASS01:
                Dim retorno As RetornoRecepcaoEvento = servico.RecepcaoEventoCancelamento(idLote, numeroSequencialEvento, tabela.Rows(0).Item("nProt"), tabela.Rows(0).Item("chNFe"), _motivoCancelamento, Me.informacaoEmitente.CNPJ)
                ' Checked on two levels: the batch cStat first, then the cStat of the first
                ' returned event, both through TrataRetornoNfe.
                If (TrataRetornoNfe(retorno.Retorno.cStat) = True) Then
                    If (retorno.Retorno.retEvento.Count > 0) Then
                        ' Each 573 reply adds one and resends, so two such replies in a row send
                        ' sequences 1, 2 and then 3.
                        If (retorno.Retorno.retEvento(0).infEvento.cStat = 573) Then
                            numeroSequencialEvento = numeroSequencialEvento + 1
                            GoTo REENVIA_CANCELAMENTO_PASS01
                        Else
                            If (TrataRetornoNfe(retorno.Retorno.retEvento(0).infEvento.cStat) = True) Then


                                ' Records the accepted event with a fixed operator code and name,
                                ' the environment as text from tpAmb and the registration time,
                                ' sequence and protocol returned for the event.
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_nota_evento (idloja,numero_caixa,codigo_operador,nome_operador,ambiente,numero_evento,numero_nota,numero_serie,numero_controle,numero_orcamento,datahora,chave_nfe,cstat,datahora_registro,id_prot,numero_protocolo,tipo_evento,evento,msg_sefaz) values (" _
                                                                     & "'" & _idLojaCadastro & "'" _
                                                                     & ",'" & NumeroCaixa & "'" _
                                                                     & ",'" & "99998" & "'" _
                                                                     & ",'" & "GERENCIADOR" & "'" _
                                                                     & ",'" & IIf(NFeConfig.tpAmb = NFe.Classes.Informacoes.Identificacao.Tipos.TipoAmbiente.taProducao, "PRODUÇÃO", "HOMOLOGAÇÃO") & "'" _
                                                                     & ",'" & numeroSequencialEvento & "'" _
                                                                     & ",'" & TextoSql(tabela.Rows(0).Item("numero_nota")) & "'" _
                                                                     & ",'" & TextoSql(tabela.Rows(0).Item("numero_serie")) & "'" _
                                                                     & ",'" & TextoSql(tabela.Rows(0).Item("numero_controle")) & "'" _
                                                                     & ",'" & TextoSql(tabela.Rows(0).Item("numero_orcamento")) & "'" _
                                                                     & ",'" & ObterDataHoraPadraoMysql() & "'" _
                                                                     & ",'" & TextoSql(tabela.Rows(0).Item("chNFe")) & "'" _
                                                                     & ",'" & retorno.Retorno.retEvento(0).infEvento.cStat & "'" _
                                                                     & ",'" & FormataDataHoraMysql(retorno.Retorno.retEvento(0).infEvento.dhRegEvento) & "'" _
                                                                     & ",'" & TextoSql(retorno.Retorno.retEvento(0).infEvento.Id) & "'" _
                                                                     & ",'" & TextoSql(retorno.Retorno.retEvento(0).infEvento.nProt) & "'" _
                                                                     & ",'" & retorno.Retorno.retEvento(0).infEvento.tpEvento & "'" _
                                                                     & ",'" & TextoSql(retorno.Retorno.retEvento(0).infEvento.xEvento) & "'" _
                                                                     & ",'" & TextoSql(retorno.Retorno.retEvento(0).infEvento.xMotivo) & "'" _
                                                                     & ")", 1)
                                Return "OK"
                            Else
                                Return retorno.Retorno.retEvento(0).infEvento.xMotivo
                            End If
                        End If
                    Else
                        Return "NÃO FOI POSSÍVEL SELECIONAR OS DADOS DA NOTA FISCAL,OPERAÇÃO CANCELADA!"
                    End If

                Else
                    Return retorno.Retorno.xMotivo
                End If
            Else
                Return "Não foi possível selecionar os dados da nota fiscal,operação cancelada!"
            End If


        Catch ex As Exception
            ' Exception text comes back like a SEFAZ message, so callers can only tell success by
            ' the exact "OK".
            Return ex.Message
        End Try

    End Function


    ''' <summary>
    ''' Reads the newest gw_nota_evento row (highest id) for this store and control number and adds
    ''' one; with no rows it returns 1. Example: last numero_evento 2 gives "3". The Double is
    ''' returned as a string, and on error the exception message is returned instead.
    ''' </summary>
    Public Function GeraNumeroSequencialCancelamento() As String

        Try
            Dim tabela As New DataTable


            Dim numeroEvento As Double = 0
            tabela = RealizaConecaoMysqlDinamicaDataTable("select id,numero_evento from gw_nota_evento where idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' order by id desc", 1)
            If tabela.Rows.Count > 0 Then
                numeroEvento = CDbl(tabela.Rows(0).Item("numero_evento")) + 1

            Else
                numeroEvento = 1

            End If
            Return numeroEvento

        Catch ex As Exception
            Return ex.Message

        End Try
    End Function

    ''' <summary>
    ''' The order matters: the store id is found first from gw_nota_produto because later queries
    ''' filter on _idLojaCadastro, and each block of infNFe is attached only after its loader
    ''' succeeds. Every failure is logged and its _ocorrencia returned.
    ''' </summary>
    Public Function GerarNFeNFCe() As String
        Try
            Dim tabela As New DataTable
            tabela = RealizaConecaoMysqlDinamicaDataTable("select idloja from gw_nota_produto where excluido=0 and numero_controle='" & _numeroControle & "' limit 0,1", 1)
            If tabela.Rows.Count <= 0 Then
                SatGravaLog("Não foi possível obter o numero de controle,operação cancelada!")
                Return "Não foi possível obter o numero de controle,operação cancelada!"
            End If
            _idLojaCadastro = tabela.Rows(0).Item("idloja")
            SatGravaLog("INICIANDO EMISSÃO DA NFe")
            If (ConfiguraNFeNFCe() = False) Then
                SatGravaLog(_ocorrencia)
                Return _ocorrencia
            End If
            If (ObterUrl() = False) Then
                SatGravaLog(_ocorrencia)
                Return _ocorrencia
            End If

            If (ObtemProdutoNotaFiscal() = False) Then
                SatGravaLog(_ocorrencia)
                Return _ocorrencia
            End If

            ' infNFe is taken from InformacaoNota first, so the version and the child blocks below
            ' are set on that same object.
            NFeNFCe._NfeNFCe.infNFe = InformacaoNota
            NFeNFCe._NfeNFCe.infNFe.versao = Auxiliar.VersaoServicoParaString(NFeConfig.VersaoNFeAutorizacao)
            If (ObterIdentificacaoNotaFiscal() = False) Then
                SatGravaLog(_ocorrencia)
                Return _ocorrencia
            End If

            NFeNFCe._NfeNFCe.infNFe.ide = IdentificacaoNfe
            NFeNFCe._NfeNFCe.infNFe.infAdic = informacoesComplementares

            ' A fresh dest built for the authorization version is created before
            ' ObterDadosDestinatario fills it.
            informacaoDestinatario = New dest(NFeConfig.VersaoNFeAutorizacao)

            If (ObterDadosDestinatario() = False) Then
                SatGravaLog(_ocorrencia)
                Return _ocorrencia
            End If

            NFeNFCe._NfeNFCe.infNFe.dest = informacaoDestinatario
            If (ObterDadosEmitente() = False) Then
                SatGravaLog(_ocorrencia)
                Return _ocorrencia
            End If


            NFeNFCe._NfeNFCe.infNFe.emit = informacaoEmitente
            ' Its return value is not checked, so emission continues whatever it reports.
            ObterDocumentosReferenciados()


            If (ObterDadosFrete() = False) Then
                SatGravaLog(_ocorrencia)
                Return _ocorrencia
            End If
            NFeNFCe._NfeNFCe.infNFe.transp = informacoesFrete

            If (ObterTotalNFe() = False) Then
                SatGravaLog(_ocorrencia)
                Return _ocorrencia
            End If

            NFeNFCe._NfeNFCe.infNFe.total = totalNfe

            ' Billing data is optional; a False result only leaves cobr unset and is not treated
            ' as an error.
            If (ObterFaturamento() = True) Then
                NFeNFCe._NfeNFCe.infNFe.cobr = cobrancaNfe
            End If

            ' Any exception raised while signing becomes the certificate message; a False result
            ' returns _ocorrencia instead.
            Try

                SatGravaLog("Assinando NFe")
                If (NFeAssina() = False) Then
                    SatGravaLog(_ocorrencia)
                    Return _ocorrencia
                End If

            Catch ex As Exception
                SatGravaLog("Erro ao assinar o documento, Verifique se o certificado esta instalado corretamente no servidor,operação cancelada!")
                Return "Erro ao assinar o documento, Verifique se o certificado esta instalado corretamente no servidor,operação cancelada!"
            End Try

            ' NFeProcessa sends listaNFeNFCe, so the signed document must be added before that
            ' call.
            listaNFeNFCe.Add(NFeNFCe._NfeNFCe)

            If (NFeProcessa() = False) Then
                SatGravaLog(_ocorrencia)
                ' "<>" in the message is replaced by the word "Diferente" before it is returned.
                Return Replace(_ocorrencia, "<>", "Diferente")
            End If

            SatGravaLog("EMISSÃO CONCLUÍDA COM SUCESSO!")

            Return "OK"

        Catch ex As Exception
            Return ex.Message
        End Try


    End Function

    ''' <summary>
    ''' Sends the batch synchronously, then queries the result by receipt number (nRec) until a
    ''' protocol arrives. On success it saves files and database paths and returns True; on failure
    ''' _ocorrencia holds the reason.
    ''' </summary>
    Private Function NFeProcessa() As Boolean
        Try
            Dim tentativas As Integer = 0
            Dim servico As New ServicosNFe(NFeConfig)
            retornoNfe = servico.NFeAutorizacao(NFeNFCe._NfeNFCe.infNFe.ide.cNF, NFe.Classes.Servicos.Tipos.IndicadorSincronizacao.Sincrono, listaNFeNFCe, False)
            If (TrataRetornoNfe(retornoNfe.Retorno.cStat) = True) Then
REFAZ_CONSULTA_NFE_00:
                ' Both retry paths come back here and repeat the query with the same receipt
                ' number.
                Dim autorizacao As RetornoNFeRetAutorizacao = servico.NFeRetAutorizacao(retornoNfe.Retorno.infRec.nRec)

                'veririficando se o servico trabalhou de forma sincrona
                If (autorizacao.Retorno.cStat = "105") Then ' lote sendo processado

                    ' Retorno se estiver processando
                    System.Threading.Thread.Sleep(1000)
                    ' While the status stays "105" the query repeats once a second with no limit
                    ' on the number of rounds.
                    GoTo REFAZ_CONSULTA_NFE_00

                Else
                    ' tentativas allows exactly one more query when protNFe comes back empty;
                    ' a second empty reply ends the process with a message.
                    If (autorizacao.Retorno.protNFe.Count <= 0) Then 'CASO O WEBSERVICE AUTORIZE, ESTE NODULO DO XML E CRIADO

                        ' se já tentou e não conseguiu listar a nota,aborta o processo
                        If (tentativas <> 0) Then
                            _ocorrencia = "NÃO FOI POSSÍVEL OBTER O PROTOCOLO DE AUTORIZAÇÃO DA NOTA FISCAL"
                            Return False
                        End If
                        ' se é a primeira tentativa de consultar a nota,repete o processo 
                        tentativas += 1
                        GoTo REFAZ_CONSULTA_NFE_00
                    End If
                End If

VERIFICA_PROTOCOLO_NFE:
                ' For "539" the result depends entirely on VerificaNFeDuplicada, which works from
                ' the row already saved for this number and series.
                If (autorizacao.Retorno.protNFe(0).infProt.cStat = "539") Then
                    ' VERIFICA A EXISTENCIA DA NOTA PARA ATUALIZAR O XML VERSOES MAIORES QUE A 504
                    If (VerificaNFeDuplicada() = True) Then
                        Return True
                    Else
                        Return False
                    End If

                Else
                    ' Any other rejected protocol status reports that protocol's xMotivo.
                    If (TrataRetornoNfe(autorizacao.Retorno.protNFe(0).infProt.cStat) = False) Then

                        _ocorrencia = autorizacao.Retorno.protNFe(0).infProt.xMotivo
                        Return False
                    End If
                End If

                Dim nfeXml As NFe.Classes.NFe

                ' Reloads the batch file named by cNF as an integer; for example cNF "00001234"
                ' opens "1234-env-lot.xml" under Sat\NFeNFCe\Emissao.
                nfeXml = NFe.Utils.NFe.ExtNFe.CarregarDeArquivoXml(New NFe.Classes.NFe(), Application.StartupPath & "\Sat\NFeNFCe\Emissao\" & CInt(NFeNFCe._NfeNFCe.infNFe.ide.cNF) & "-env-lot.xml")
                ' Drops the first three characters of Id, the "NFe" prefix, so a 47-character Id
                ' leaves the 44-character access key.
                Dim chaveNfe As String = nfeXml.infNFe.Id.Substring(3)

                If IsNothing(chaveNfe) Then
                    _ocorrencia = "A Chave da NFe não foi encontrada no arquivo!"
                    Return False

                End If

                ' The access key of an NFe is 44 digits, and a key of any other length stops the
                ' process.
                If (Len(chaveNfe) <> 44) Then
                    _ocorrencia = "Chave deve conter 44 caracteres!"
                    Return False
                End If

                ' The protocol written into nfeProc comes from this consultation by key, not from
                ' the authorization reply above.
                Dim protocolo = servico.NfeConsultaProtocolo(chaveNfe)

                Dim nfeProcessada As New NFe.Classes.nfeProc

                With nfeProcessada
                    .NFe = nfeXml
                    .protNFe = protocolo.Retorno.protNFe
                    .versao = protocolo.Retorno.versao
                End With

                ' EXPORTA O XML
                Dim diretorioDepois As String = CriaDiretorioBaseXmlNFeNFCe()
                ' "" means the folder could not be made; _ocorrencia says why.
                If diretorioDepois = "" Then Return False
                Dim diretorioAntes As String = diretorioDepois
                ' The processed XML is saved as <folder>\<key>-nfe.xml and read back below.
                diretorioDepois = diretorioDepois & "\" & chaveNfe & "-nfe.xml"
                NFe.Utils.FuncoesXml.ClasseParaArquivoXml(nfeProcessada, diretorioDepois)

                'FAZ A LEITURA DO ARQUIVO PARA QUE A STRING XML SEJA GUARDADA E POSSA SE GUARDADA NO BD
                Dim nfeProcXml As nfeProc = NFe.Utils.NFe.ExtNfeProc.CarregarDeArquivoXml(New nfeProc(), diretorioDepois)

                ' The PHP page receives the XML path and a logo chosen by store id; for example
                ' idloja "7" uses logo\7.jpg.
                If AcionaPaginaPhp("GERA DANFE NFE", "http://" & ServidorBancoGw & ":" & PortaWamp & "/NFePHP/imprimirDanfe.php?caminho_xml=" & diretorioDepois & "&caminho_logo=" & Application.StartupPath & "\GwServer\wamp\www\Gwfuncoes\imagens\logo\" & CInt(_idLojaCadastro) & ".jpg") <> "OK" Then
                    _ocorrencia = "NOTA GERADA, MAS NÃO FOI POSSÍVEL GERAR A DANFE"
                    ' The process continues so the gw_nota_identificacao update below still
                    ' writes the protocol data for this note.
                End If

                ' NO SERIDOR TEM-SE UM DIRETÓRIO ONDE O CRON VERIFICA A EXISTENCIA DE UM NOVO ARQUIVO E COPIA A PASTA DO ROCEDOR PARA A PASTA ONDE A PRÓXIMA LINHA COPIA
                If File.Exists(PastaWww & "\NFePHP\" & chaveNfe & ".pdf") Then
                    ' File.Copy does not overwrite, so an existing target file raises an exception
                    ' that the outer Catch turns into False.
                    System.IO.File.Copy(PastaWww & "\NFePHP\" & chaveNfe & ".pdf", diretorioAntes & "\" & chaveNfe & ".pdf")
                End If

                ' SE O CRON JA PROCESSOU O DOCUMENTO E EXISTE UM ARQUIVO NO DIRETÓRIO DO SERVIDOR COPIA O ARQUIVO PARA A PASTA QUE FICARÁ LA TRAVADA PELO BLOWFISH=0
                If File.Exists(diretorioDepois) Then
                    ' Copies the XML into the provider folder under PastaWww named by
                    ' _camihoProvedor.
                    System.IO.File.Copy(diretorioDepois, PastaWww & "\" & _camihoProvedor & "\" & chaveNfe & "-nfe.xml")
                End If

                'SE O CRON JA PROCESSOU O DOCUMENTO  E EXISTE UM ARQUIVO NO DIRETÓRIO  DO SERVIDOR COPIA O ARQUIVO PARA A PASTA QUE FICARÁ LA TRAVADA PELO BLOWFISH=0
                If File.Exists(diretorioAntes & "\" & chaveNfe & ".pdf") Then
                    ' Copies the PDF only if the earlier copy into the XML folder produced it.
                    System.IO.File.Copy(diretorioAntes & "\" & chaveNfe & ".pdf", PastaWww & "\" & _camihoProvedor & "\" & chaveNfe & ".pdf")
                End If

                ' From here diretorioAntes is the expected PDF path, stored as caminho_danfe even
                ' when no PDF was copied.
                diretorioAntes = diretorioAntes & "\" & chaveNfe & ".pdf"


                ' Paths are stored with forward slashes; VerificaNFeDuplicada turns them back into
                ' backslashes before using them.
                RealizaConecaoMysqlDinamicaDataTable("update gw_nota_identificacao set nRec='" & TextoSql(autorizacao.Retorno.nRec) _
                                                    & "',chNFe='" & TextoSql(autorizacao.Retorno.protNFe(0).infProt.chNFe) _
                                                    & "',dhRecbto='" & FormataDataHoraMysql(autorizacao.Retorno.protNFe(0).infProt.dhRecbto) _
                                                    & "',nProt='" & TextoSql(autorizacao.Retorno.protNFe(0).infProt.nProt) _
                                                    & "',digVal='" & TextoSql(autorizacao.Retorno.protNFe(0).infProt.digVal) _
                                                    & "',cStat='" & autorizacao.Retorno.protNFe(0).infProt.cStat _
                                                    & "',xMotivo='" & TextoSql(autorizacao.Retorno.protNFe(0).infProt.xMotivo) _
                                                    & "',caminho_xml='" & TextoSql(Replace(diretorioDepois, "\", "/")) _
                                                    & "',caminho_danfe='" & TextoSql(Replace(diretorioAntes, "\", "/")) _
                                                    & "',caminho_provedor='" & TextoSql(Replace(_camihoProvedor, "\", "/")) _
                                                    & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
                Return True

            Else

                ' The batch itself was rejected, so no receipt query is made.
                _ocorrencia = retornoNfe.Retorno.xMotivo
                Return False

            End If

        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns "" for Nothing or DBNull, else the text escaped by MySqlHelper.EscapeString so it
    ''' fits inside the single-quoted SQL literals; for example d'agua becomes d\'agua.
    ''' </summary>
    Private Shared Function TextoSql(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(CStr(valor))
    End Function

    ''' <summary>
    ''' Handles a "539" protocol by finding the note already saved under the same number, series and
    ''' store. Returns True when its XML exists and its PDF exists or is produced again; otherwise
    ''' False with _ocorrencia set.
    ''' </summary>
    Private Function VerificaNFeDuplicada() As Boolean
        Try
            Dim tabela As New DataTable
            tabela = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_identificacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_nota='" & TextoSql(NFeNFCe._NfeNFCe.infNFe.ide.nNF) & "' and numero_serie='" & TextoSql(NFeNFCe._NfeNFCe.infNFe.ide.serie) & "'", 1)
            If (tabela.Rows.Count > 0) Then
                ' VERIFICA A EXISTENCIA DO ARQUIVO DE XML DA NOTA FISCAL

                If (File.Exists(Replace(tabela.Rows(0).Item("caminho_xml"), "/", "\"))) Then
                    ' VERIFICA SE O PDF JÁ FOI GERADO
                    If (File.Exists(Replace(tabela.Rows(0).Item("caminho_danfe"), "/", "\"))) Then
                        ' CASO TENHA SIDO GERADO NÃO FAZ NENHUMA AÇÃO E VOLTA TRUE
                        Return True
                    Else
                        ' CASO NÃO TENHA SIDO GERADO O PDF INICIA UMA NOVA GERAÇÃO DO MESMO'
                        If AcionaPaginaPhp("GERA DANFE NFE", "http://" & ServidorBancoGw & ":" & PortaWamp & "/NFePHP/imprimirDanfe.php?caminho_xml=" & Replace(tabela.Rows(0).Item("caminho_xml"), "/", "\") & "&caminho_logo=" & Application.StartupPath & "\GwServer\wamp\www\Gwfuncoes\imagens\logo\" & CInt(_idLojaCadastro) & ".jpg") <> "OK" Then
                            ' Here a DANFE failure ends the process, unlike the same failure in
                            ' NFeProcessa.
                            _ocorrencia = "NOTA GERADA, MAS NÃO FOI POSSÍVEL GERAR A DANFE"
                            Return False
                        End If


                        ' The regenerated PDF is copied to the stored caminho_danfe path only if
                        ' the page produced it under NFePHP.
                        If File.Exists(PastaWww & "\NFePHP\" & tabela.Rows(0).Item("chNFe") & ".pdf") Then
                            System.IO.File.Copy(PastaWww & "\NFePHP\" & tabela.Rows(0).Item("chNFe") & ".pdf", Replace(tabela.Rows(0).Item("caminho_danfe"), "/", "\"))
                        End If

                        ' True is returned even if no PDF was found to copy.
                        Return True

                    End If
                Else
                    ' CASO NÃO TENHA SIDO USADO PARA GERAÇÃO DO ARQUIVO O PROCESSO É CANCELADO

                    _ocorrencia = "NOTA GERADA POREMNÃO FOI POSSÍVEL OBTER O XML DA NOTA FISCAL"
                    ' Without the stored XML no DANFE can be generated, so the process stops.
                    Return False
                End If

            Else
                ' No matching active row exists to recover from.
                _ocorrencia = "NAO FOI POSSÍVEL SELECIONAR ESTA NOTA NO BANCO DE DADOS"
                Return False
            End If

        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False

        End Try

    End Function

End Class
