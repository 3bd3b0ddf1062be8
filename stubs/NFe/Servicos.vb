' Stand-in for the NF-e library's web services and for the tax authority (SEFAZ) behind them, a server that
' cannot be had here. Each call builds the request XML as the service would send it (signed when the
' certificate is present, saved with the replies when SalvarXmlServicos is on) and the authority part answers
' from that request: it checks the documents and keys it receives and keeps, for the life of the process, the
' notes it authorised, their events and the voided number ranges.
Imports System.IO
Imports System.Security
Imports System.Xml
Imports NFe.Classes
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports NFe.Classes.Protocolo
Imports NFe.Classes.Servicos
Imports NFe.Classes.Servicos.Autorizacao
Imports NFe.Classes.Servicos.Consulta
Imports NFe.Classes.Servicos.Evento
Imports NFe.Classes.Servicos.Inutilizacao
Imports NFe.Classes.Servicos.Status
Imports NFe.Classes.Servicos.Tipos
Imports NFe.Servicos.Retorno
Imports NFe.Utils
Imports DocumentoNFe = NFe.Classes.NFe

Namespace NFe.Servicos
    Public Class ServicosNFe
        Private ReadOnly _cfg As ConfiguracaoServico

        Public Sub New(configuracao As ConfiguracaoServico)
            _cfg = configuracao
        End Sub

        Public Function NFeAutorizacao(idLote As Integer, indSinc As IndicadorSincronizacao, nFes As List(Of DocumentoNFe), Optional compactarMensagem As Boolean = False) As RetornoNFeAutorizacao
            Dim pedido = MontarPedido("enviNFe", _cfg.VersaoNFeAutorizacao, "<idLote>{0}</idLote><indSinc>{1}</indSinc>{2}",
                                      idLote, CInt(indSinc), String.Concat(nFes.Select(AddressOf FuncoesXml.ClasseParaXmlString)))
            Return New RetornoNFeAutorizacao With {.Retorno = Trocar(idLote & "-env-lot.xml", idLote & "-rec.xml", pedido, AddressOf Sefaz.ReceberLote)}
        End Function

        Public Function NFeRetAutorizacao(recibo As String) As RetornoNFeRetAutorizacao
            Dim pedido = MontarPedido("consReciNFe", _cfg.VersaoNFeRetAutorizacao, "<tpAmb>{0}</tpAmb><nRec>{1}</nRec>", CInt(_cfg.tpAmb), recibo)
            Return New RetornoNFeRetAutorizacao With {.Retorno = Trocar(recibo & "-ped-rec.xml", recibo & "-pro-rec.xml", pedido, AddressOf Sefaz.ConsultarRecibo)}
        End Function

        Public Function NfeConsultaProtocolo(chave As String) As RetornoNfeConsultaProtocolo
            Dim pedido = MontarPedido("consSitNFe", _cfg.VersaoNfeConsultaProtocolo, "<tpAmb>{0}</tpAmb><xServ>CONSULTAR</xServ><chNFe>{1}</chNFe>", CInt(_cfg.tpAmb), chave)
            Return New RetornoNfeConsultaProtocolo With {.Retorno = Trocar(chave & "-ped-sit.xml", chave & "-sit.xml", pedido, AddressOf Sefaz.ConsultarProtocolo)}
        End Function

        Public Function NfeStatusServico() As RetornoNfeStatusServico
            Dim pedido = MontarPedido("consStatServ", _cfg.VersaoNfeStatusServico, "<tpAmb>{0}</tpAmb><cUF>{1}</cUF><xServ>STATUS</xServ>", CInt(_cfg.tpAmb), CInt(_cfg.cUF))
            Dim nome = Date.Now.ToString("yyyyMMddHHmmss")
            Return New RetornoNfeStatusServico With {.Retorno = Trocar(nome & "-ped-sta.xml", nome & "-sta.xml", pedido, AddressOf Sefaz.Status)}
        End Function

        Public Function NfeInutilizacao(cnpj As String, ano As Integer, modelo As ModeloDocumento, serie As Integer, numeroInicial As Integer, numeroFinal As Integer, justificativa As String) As RetornoNfeInutilizacao
            Dim id = String.Format("ID{0:00}{1:00}{2}{3:00}{4:000}{5:000000000}{6:000000000}", CInt(_cfg.cUF), ano Mod 100, (cnpj & "").PadLeft(14, "0"c), CInt(modelo), serie, numeroInicial, numeroFinal)
            Dim pedido = MontarPedido("inutNFe", _cfg.VersaoNfeInutilizacao, "<infInut Id=""{0}""><tpAmb>{1}</tpAmb><xServ>INUTILIZAR</xServ><cUF>{2}</cUF><ano>{3:00}</ano><CNPJ>{4}</CNPJ><mod>{5}</mod><serie>{6}</serie><nNFIni>{7}</nNFIni><nNFFin>{8}</nNFFin><xJust>{9}</xJust></infInut>",
                                      id, CInt(_cfg.tpAmb), CInt(_cfg.cUF), ano Mod 100, cnpj, CInt(modelo), serie, numeroInicial, numeroFinal, SecurityElement.Escape(justificativa))
            Assinatura.Assinar(pedido, id)
            Return New RetornoNfeInutilizacao With {.Retorno = Trocar(id.Substring(2) & "-ped-inu.xml", id.Substring(2) & "-inu.xml", pedido, AddressOf Sefaz.Inutilizar)}
        End Function

        Public Function RecepcaoEventoCancelamento(idLote As Integer, sequenciaEvento As Integer, protocoloAutorizacao As String, chaveNFe As String, justificativa As String, cpfCnpj As String) As RetornoRecepcaoEvento
            Return RecepcaoEvento(idLote, sequenciaEvento, chaveNFe, cpfCnpj, "110111", "Cancelamento",
                                  "<nProt>" & protocoloAutorizacao & "</nProt><xJust>" & SecurityElement.Escape(justificativa) & "</xJust>")
        End Function

        Public Function RecepcaoEventoCartaCorrecao(idLote As Integer, sequenciaEvento As Integer, chaveNFe As String, correcao As String, cpfCnpj As String) As RetornoRecepcaoEvento
            Return RecepcaoEvento(idLote, sequenciaEvento, chaveNFe, cpfCnpj, "110110", "Carta de Correcao",
                                  "<xCorrecao>" & SecurityElement.Escape(correcao) & "</xCorrecao><xCondUso>A Carta de Correcao e disciplinada pelo paragrafo 1o-A do art. 7o do Convenio S/N, de 15 de dezembro de 1970 e pode ser utilizada para regularizacao de erro ocorrido na emissao de documento fiscal, desde que o erro nao esteja relacionado com: I - as variaveis que determinam o valor do imposto tais como: base de calculo, aliquota, diferenca de preco, quantidade, valor da operacao ou da prestacao; II - a correcao de dados cadastrais que implique mudanca do remetente ou do destinatario; III - a data de emissao ou de saida.</xCondUso>")
        End Function

        Private Function RecepcaoEvento(idLote As Integer, sequencia As Integer, chave As String, cpfCnpj As String, tpEvento As String, descricao As String, detalhe As String) As RetornoRecepcaoEvento
            Dim versao = Auxiliar.VersaoServicoParaString(_cfg.VersaoRecepcaoEvento)
            Dim documento = If((cpfCnpj & "").Length <= 11, "CPF", "CNPJ")
            Dim id = "ID" & tpEvento & chave & sequencia.ToString("00")
            Dim pedido = MontarPedido("envEvento", _cfg.VersaoRecepcaoEvento, "<idLote>{0}</idLote><evento versao=""{1}""><infEvento Id=""{2}""><cOrgao>{3}</cOrgao><tpAmb>{4}</tpAmb><{5}>{6}</{5}><chNFe>{7}</chNFe><dhEvento>{8}</dhEvento><tpEvento>{9}</tpEvento><nSeqEvento>{10}</nSeqEvento><verEvento>{1}</verEvento><detEvento versao=""{1}""><descEvento>{11}</descEvento>{12}</detEvento></infEvento></evento>",
                                      idLote, versao, id, CInt(_cfg.cUF), CInt(_cfg.tpAmb), documento, cpfCnpj, chave, Date.Now.ToString("yyyy-MM-ddTHH:mm:sszzz"), tpEvento, sequencia, descricao, detalhe)
            Assinatura.Assinar(pedido, id)
            Return New RetornoRecepcaoEvento With {.Retorno = Trocar(idLote & "-ped-eve.xml", idLote & "-eve.xml", pedido, AddressOf Sefaz.ReceberEvento)}
        End Function

        Private Shared Function MontarPedido(raiz As String, versao As VersaoServico, corpo As String, ParamArray valores() As Object) As XmlDocument
            Return FuncoesXml.CarregarDocumento(String.Format("<{0} versao=""{1}"" xmlns=""{2}"">", raiz, Auxiliar.VersaoServicoParaString(versao), FuncoesXml.Ns) &
                                                String.Format(corpo, valores) & "</" & raiz & ">")
        End Function

        ' Saves the request, has the authority answer it and saves the reply (when SalvarXmlServicos is on).
        Private Function Trocar(Of T)(arquivoPedido As String, arquivoResposta As String, pedido As XmlDocument, responder As Func(Of XmlDocument, ConfiguracaoServico, T)) As T
            Salvar(arquivoPedido, pedido.OuterXml)
            Dim resposta = responder(pedido, _cfg)
            Salvar(arquivoResposta, resposta)
            Return resposta
        End Function

        Private Sub Salvar(nome As String, conteudo As Object)
            If Not _cfg.SalvarXmlServicos OrElse String.IsNullOrEmpty(_cfg.DiretorioSalvarXml) Then Return
            Directory.CreateDirectory(_cfg.DiretorioSalvarXml)
            Dim texto = If(TypeOf conteudo Is String, CStr(conteudo), FuncoesXml.ClasseParaXmlString(conteudo))
            File.WriteAllText(Path.Combine(_cfg.DiretorioSalvarXml, nome), texto)
        End Sub
    End Class

    ' The authority's side: answers each request from what the request carries and from what it registered before.
    Friend NotInheritable Class Sefaz
        Private Const Aplicacao As String = "SEFAZ-STANDIN_1.0"

        Private Class Nota
            Public Chave, Protocolo, Emitente As String
            Public Modelo, Serie As Integer
            Public Numero As Long
            Public Cancelada As Boolean
            Public Registro As protNFe
            Public ReadOnly Eventos As New HashSet(Of String)
        End Class

        Private Class Faixa
            Public Emitente As String
            Public Modelo, Serie, Inicial, Final As Integer
        End Class

        Private Shared ReadOnly Trava As New Object
        Private Shared ReadOnly Notas As New Dictionary(Of String, Nota)
        Private Shared ReadOnly Lotes As New Dictionary(Of String, List(Of protNFe))
        Private Shared ReadOnly Faixas As New List(Of Faixa)
        Private Shared _sequencia As Long = (Date.Now.Ticks \ TimeSpan.TicksPerSecond) Mod 100000000L

        Private Shared Function Agora() As DateTime
            Dim instante = Date.Now
            Return instante.AddTicks(-(instante.Ticks Mod TimeSpan.TicksPerSecond))
        End Function

        Private Shared Function Versao(pedido As XmlDocument) As String
            Return pedido.DocumentElement.GetAttribute("versao")
        End Function

        Private Shared Function Valor(documento As XmlDocument, nome As String) As String
            Dim nos = documento.GetElementsByTagName(nome, FuncoesXml.Ns)
            Return If(nos.Count > 0, nos(0).InnerText, Nothing)
        End Function

        Private Shared Function Sequencia(digitos As Integer) As String
            _sequencia += 1
            Return _sequencia.ToString().PadLeft(digitos, "0"c)
        End Function

        ' Protocol numbers: kind (1 = NF-e) + UF + year + 10 digits; receipt numbers: UF + 13 digits.
        Private Shared Function Protocolo(cUF As Estado) As String
            Return "1" & CInt(cUF).ToString("00") & Date.Now.ToString("yy") & Sequencia(10)
        End Function

        Friend Shared Function ReceberLote(lote As XmlDocument, cfg As ConfiguracaoServico) As retEnviNFe
            Dim retorno As New retEnviNFe With {.versao = Versao(lote), .tpAmb = cfg.tpAmb, .verAplic = Aplicacao, .cUF = cfg.cUF, .dhRecbto = Agora()}
            Dim documentos = lote.GetElementsByTagName("NFe", FuncoesXml.Ns).Cast(Of XmlElement)().ToList()
            ' The layout requires each NF-e's Signature: a lot with an unsigned one fails its schema.
            If documentos.Count = 0 OrElse documentos.Count > 50 OrElse documentos.Any(Function(d) d.GetElementsByTagName("Signature", Assinatura.XmlDsig).Count = 0) Then
                retorno.cStat = 225
                retorno.xMotivo = "Rejeição: Falha no Schema XML do lote de NFe"
                Return retorno
            End If
            SyncLock Trava
                Dim recibo = CInt(cfg.cUF).ToString("00") & Sequencia(13)
                Lotes(recibo) = documentos.Select(Function(d) Autorizar(d, cfg)).ToList()
                retorno.cStat = 103
                retorno.xMotivo = "Lote recebido com sucesso"
                retorno.infRec = New infRec With {.nRec = recibo, .tMed = 1}
            End SyncLock
            Return retorno
        End Function

        Private Shared Function Autorizar(elemento As XmlElement, cfg As ConfiguracaoServico) As protNFe
            Dim documento = FuncoesXml.CarregarDocumento(elemento.OuterXml)
            Dim nfe = FuncoesXml.XmlParaClasse(Of DocumentoNFe)(documento)
            Dim info = nfe.infNFe, ide = nfe.infNFe.ide
            Dim emitente = If(info.emit.CNPJ, info.emit.CPF)
            Dim chave = (info.Id & "").Replace("NFe", "")
            Dim itens = info.det.Where(Function(d) d.prod.indTot = Classes.Informacoes.Detalhe.IndicadorTotal.ValorDoItemCompoeTotalNF).Sum(Function(d) d.prod.vProd)
            Dim resultado As New infProt With {.tpAmb = cfg.tpAmb, .verAplic = Aplicacao, .chNFe = chave, .dhRecbto = Agora(), .digVal = Digest(documento)}
            Dim mesmoNumero = Notas.Values.FirstOrDefault(Function(n) n.Emitente = emitente AndAlso n.Modelo = ide.mod AndAlso n.Serie = ide.serie AndAlso n.Numero = ide.nNF)
            If ide.tpAmb <> cfg.tpAmb Then
                resultado.cStat = 252 : resultado.xMotivo = "Rejeição: Ambiente informado diverge do Ambiente de recebimento"
            ElseIf ide.cUF <> cfg.cUF Then
                resultado.cStat = 226 : resultado.xMotivo = "Rejeição: Código da UF do Emitente diverge da UF autorizadora"
            ElseIf chave.Length = 44 AndAlso Not ChaveAcesso.Valida(chave) Then
                resultado.cStat = 253 : resultado.xMotivo = "Rejeição: Digito Verificador da chave de acesso composta inválida"
            ElseIf chave <> ChaveAcesso.Montar(ide, emitente) Then
                resultado.cStat = 502 : resultado.xMotivo = "Rejeição: Erro na Chave de Acesso - Campo Id não corresponde à concatenação dos campos correspondentes"
            ElseIf Not Assinatura.Confere(documento.DocumentElement) Then
                resultado.cStat = 297 : resultado.xMotivo = "Rejeição: Assinatura difere do calculado"
            ElseIf info.total Is Nothing OrElse info.total.ICMSTot Is Nothing OrElse info.total.ICMSTot.vProd <> itens Then
                resultado.cStat = 564 : resultado.xMotivo = "Rejeição: Total do Produto / Serviço difere do somatório dos itens"
            ElseIf Notas.ContainsKey(chave) Then
                resultado.cStat = 204 : resultado.xMotivo = "Rejeição: Duplicidade de NF-e [nProt:" & Notas(chave).Protocolo & "]"
            ElseIf mesmoNumero IsNot Nothing Then
                resultado.cStat = 539 : resultado.xMotivo = "Rejeição: Duplicidade de NF-e, com diferença na Chave de Acesso [chNFe: " & mesmoNumero.Chave & "]"
            ElseIf Faixas.Any(Function(f) f.Emitente = emitente AndAlso f.Modelo = ide.mod AndAlso f.Serie = ide.serie AndAlso ide.nNF >= f.Inicial AndAlso ide.nNF <= f.Final) Then
                resultado.cStat = 206 : resultado.xMotivo = "Rejeição: NF-e já está inutilizada na Base de dados da SEFAZ"
            Else
                resultado.cStat = 100 : resultado.xMotivo = "Autorizado o uso da NF-e"
                resultado.nProt = Protocolo(cfg.cUF)
            End If
            Dim registro As New protNFe With {.versao = info.versao, .infProt = resultado}
            If resultado.cStat = 100 Then
                Notas(chave) = New Nota With {.Chave = chave, .Protocolo = resultado.nProt, .Emitente = emitente, .Modelo = ide.mod, .Serie = ide.serie, .Numero = ide.nNF, .Registro = registro}
            End If
            Return registro
        End Function

        ' digVal: the digest the signature carries.
        Private Shared Function Digest(documento As XmlDocument) As String
            Return documento.GetElementsByTagName("DigestValue", Assinatura.XmlDsig)(0).InnerText
        End Function

        Friend Shared Function Status(pedido As XmlDocument, cfg As ConfiguracaoServico) As retConsStatServ
            Return New retConsStatServ With {.versao = Versao(pedido), .tpAmb = CType(Valor(pedido, "tpAmb"), TipoAmbiente), .verAplic = Aplicacao,
                .cStat = 107, .xMotivo = "Serviço em Operação", .cUF = CType(Valor(pedido, "cUF"), Estado), .dhRecbto = Agora(), .tMed = 1}
        End Function

        Friend Shared Function ConsultarRecibo(pedido As XmlDocument, cfg As ConfiguracaoServico) As retConsReciNFe
            Dim recibo = Valor(pedido, "nRec")
            Dim retorno As New retConsReciNFe With {.versao = Versao(pedido), .tpAmb = cfg.tpAmb, .verAplic = Aplicacao, .nRec = recibo, .cUF = cfg.cUF, .dhRecbto = Agora()}
            SyncLock Trava
                If Lotes.ContainsKey(recibo) Then
                    retorno.cStat = 104 : retorno.xMotivo = "Lote processado"
                    retorno.protNFe.AddRange(Lotes(recibo))
                Else
                    retorno.cStat = 106 : retorno.xMotivo = "Lote não localizado"
                End If
            End SyncLock
            Return retorno
        End Function

        Friend Shared Function ConsultarProtocolo(pedido As XmlDocument, cfg As ConfiguracaoServico) As retConsSitNFe
            Dim chave = Valor(pedido, "chNFe")
            Dim retorno As New retConsSitNFe With {.versao = Versao(pedido), .tpAmb = cfg.tpAmb, .verAplic = Aplicacao, .cUF = cfg.cUF, .dhRecbto = Agora(), .chNFe = chave}
            SyncLock Trava
                If Not ChaveAcesso.Valida(chave) Then
                    retorno.cStat = 236 : retorno.xMotivo = "Rejeição: Chave de Acesso inválida"
                ElseIf Not Notas.ContainsKey(chave) Then
                    retorno.cStat = 217 : retorno.xMotivo = "Rejeição: NF-e não consta na base de dados da SEFAZ"
                ElseIf Notas(chave).Cancelada Then
                    retorno.cStat = 101 : retorno.xMotivo = "Cancelamento de NF-e homologado"
                    retorno.protNFe = Notas(chave).Registro
                Else
                    retorno.cStat = 100 : retorno.xMotivo = "Autorizado o uso da NF-e"
                    retorno.protNFe = Notas(chave).Registro
                End If
            End SyncLock
            Return retorno
        End Function

        Friend Shared Function Inutilizar(pedido As XmlDocument, cfg As ConfiguracaoServico) As retInutNFe
            Dim faixa As New Faixa With {.Emitente = Valor(pedido, "CNPJ"), .Modelo = CInt(Valor(pedido, "mod")), .Serie = CInt(Valor(pedido, "serie")),
                                         .Inicial = CInt(Valor(pedido, "nNFIni")), .Final = CInt(Valor(pedido, "nNFFin"))}
            Dim info As New infInut With {.versao = Versao(pedido), .tpAmb = cfg.tpAmb, .verAplic = Aplicacao, .cUF = cfg.cUF, .ano = CInt(Valor(pedido, "ano")), .CNPJ = faixa.Emitente,
                                          .mod = CType(faixa.Modelo, ModeloDocumento), .serie = faixa.Serie, .nNFIni = faixa.Inicial, .nNFFin = faixa.Final, .dhRecbto = Agora()}
            SyncLock Trava
                If faixa.Inicial < 1 OrElse faixa.Inicial > faixa.Final OrElse (Valor(pedido, "xJust") & "").Trim().Length < 15 Then
                    info.cStat = 225 : info.xMotivo = "Rejeição: Falha no Schema XML"
                ElseIf Not Assinatura.Confere(pedido.DocumentElement) Then
                    info.cStat = 297 : info.xMotivo = "Rejeição: Assinatura difere do calculado"
                ElseIf Notas.Values.Any(Function(n) n.Emitente = faixa.Emitente AndAlso n.Modelo = faixa.Modelo AndAlso n.Serie = faixa.Serie AndAlso n.Numero >= faixa.Inicial AndAlso n.Numero <= faixa.Final) Then
                    info.cStat = 241 : info.xMotivo = "Rejeição: Um número da faixa já foi utilizado"
                ElseIf Faixas.Any(Function(f) f.Emitente = faixa.Emitente AndAlso f.Modelo = faixa.Modelo AndAlso f.Serie = faixa.Serie AndAlso f.Inicial <= faixa.Final AndAlso faixa.Inicial <= f.Final) Then
                    info.cStat = 256 : info.xMotivo = "Rejeição: Uma NF-e da faixa já está inutilizada na Base de dados da SEFAZ"
                Else
                    info.cStat = 102 : info.xMotivo = "Inutilização de número homologado"
                    info.nProt = Protocolo(cfg.cUF)
                    info.Id = "ID" & info.nProt
                    Faixas.Add(faixa)
                End If
            End SyncLock
            Return New retInutNFe With {.versao = Versao(pedido), .infInut = info}
        End Function

        ' A key this authority never authorised (a note from an earlier run) is taken as authorised elsewhere.
        Friend Shared Function ReceberEvento(pedido As XmlDocument, cfg As ConfiguracaoServico) As retEnvEvento
            Dim chave = Valor(pedido, "chNFe"), tpEvento = Valor(pedido, "tpEvento")
            Dim sequencia = CInt(Valor(pedido, "nSeqEvento"))
            Dim autor = If(Valor(pedido, "CNPJ"), Valor(pedido, "CPF"))
            Dim texto = If(tpEvento = "110111", Valor(pedido, "xJust"), Valor(pedido, "xCorrecao"))
            Dim info As New infEventoRet With {.tpAmb = cfg.tpAmb, .verAplic = Aplicacao, .cOrgao = cfg.cUF, .chNFe = chave, .tpEvento = tpEvento, .nSeqEvento = sequencia, .dhRegEvento = Agora()}
            SyncLock Trava
                Dim nota As Nota = Nothing
                If ChaveAcesso.Valida(chave) AndAlso Not Notas.TryGetValue(chave, nota) Then
                    nota = New Nota With {.Chave = chave, .Protocolo = Valor(pedido, "nProt"), .Emitente = chave.Substring(6, 14)}
                End If
                If Not ChaveAcesso.Valida(chave) Then
                    info.cStat = 236 : info.xMotivo = "Rejeição: Chave de Acesso inválida"
                ElseIf (texto & "").Trim().Length < 15 OrElse sequencia < 1 OrElse sequencia > 20 Then
                    info.cStat = 225 : info.xMotivo = "Rejeição: Falha no Schema XML"
                ElseIf Not Assinatura.Confere(pedido.DocumentElement) Then
                    info.cStat = 297 : info.xMotivo = "Rejeição: Assinatura difere do calculado"
                ElseIf (autor & "").PadLeft(14, "0"c) <> nota.Emitente.PadLeft(14, "0"c) Then
                    info.cStat = 574 : info.xMotivo = "Rejeição: O autor do evento diverge do emissor da NF-e"
                ElseIf nota.Eventos.Contains(tpEvento & "|" & sequencia) Then
                    info.cStat = 573 : info.xMotivo = "Rejeição: Duplicidade de Evento"
                ElseIf nota.Cancelada Then
                    info.cStat = 218 : info.xMotivo = "Rejeição: NF-e já está cancelada na base de dados da SEFAZ"
                ElseIf tpEvento = "110111" AndAlso Valor(pedido, "nProt") <> nota.Protocolo Then
                    info.cStat = 222 : info.xMotivo = "Rejeição: Protocolo de Autorização de Uso difere do cadastrado"
                Else
                    info.cStat = 135 : info.xMotivo = "Evento registrado e vinculado a NF-e"
                    info.xEvento = If(tpEvento = "110111", "Cancelamento registrado", "Carta de Correção registrada")
                    info.nProt = Protocolo(cfg.cUF)
                    info.Id = "ID" & info.nProt
                    nota.Eventos.Add(tpEvento & "|" & sequencia)
                    If tpEvento = "110111" Then nota.Cancelada = True
                    Notas(chave) = nota
                End If
            End SyncLock
            Dim retorno As New retEnvEvento With {.versao = Versao(pedido), .tpAmb = cfg.tpAmb, .verAplic = Aplicacao, .cOrgao = cfg.cUF, .idLote = CInt(Valor(pedido, "idLote")),
                                                  .cStat = 128, .xMotivo = "Lote de Evento Processado"}
            retorno.retEvento.Add(New retEvento With {.versao = Versao(pedido), .infEvento = info})
            Return retorno
        End Function
    End Class
End Namespace
