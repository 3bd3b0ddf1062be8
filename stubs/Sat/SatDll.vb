' Stand-in for sat.dll, the SAT fiscal device (CF-e-SAT): one device in memory that answers each call from what it is sent.
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml.Linq

''' <summary>
''' Every call answers a pointer to ANSI text, valid until the next call: the session number (six
''' digits), the result code and the fields of that call, joined by "|". The device comes activated:
''' the first activation code it is given becomes its own, unless AtivarSAT set it first, and a call
''' with another code is refused. A sale's CF-e is the sale XML it was sent, completed (numbers,
''' access key, item and total values, change) and returned in Base64; the access key is built from
''' the state code, the date, the issuer's CNPJ, the model, the device serial number, the CF-e number
''' and a code drawn from the sale XML, with its check digit.
''' </summary>
Public Module SatDll

    Private Const NumeroSerie As String = "900004019"
    Private ReadOnly Invariante As CultureInfo = CultureInfo.InvariantCulture
    Private Resposta As IntPtr
    Private UltimaSessao As Integer
    Private CodigoAtivacao As String
    Private CodigoUf As Integer = 35
    Private Bloqueado As Boolean
    Private AssinaturaAC As String
    Private Rede As New XElement("config")
    Private NumeroCFe As Integer
    Private UltimaVenda As XElement
    Private UltimaVendaHora As Date
    Private UltimaVendaCancelada As Boolean
    Private PrimeiraChave As String = ""
    Private ReadOnly Sessoes As New Dictionary(Of Integer, String)
    Private ReadOnly Registro As New StringBuilder

    Private Class Rejeicao
        Inherits Exception
        Public ReadOnly Codigo As String
        Public Sub New(ByVal codigo As String, ByVal mensagem As String)
            MyBase.New("Rejeição: " & mensagem)
            Me.Codigo = codigo
        End Sub
    End Class

    Public Function AbreSerialSAT() As IntPtr
        Return Texto("Porta de comunicação do SAT " & NumeroSerie & " aberta")
    End Function

    Public Function CodigoErro() As IntPtr
        Return Responde(UltimaSessao, If(Bloqueado, "08099", "08000"), If(Bloqueado, "SAT bloqueado", "SAT em operação"), "0000", "")
    End Function

    Public Function ConsultarSAT(ByVal nSessionRandom As Integer) As IntPtr
        Return Responde(nSessionRandom, "08000", "SAT em operação", "0000", "")
    End Function

    Public Function AtivarSAT(ByVal nSessionRandom As Integer, ByVal SubComando As Integer, ByVal CodigoAtivacao As String, ByVal CnpjEmpresa As String, ByVal CodigoUf As Integer) As IntPtr
        If SatDll.CodigoAtivacao IsNot Nothing Then Return Responde(nSessionRandom, "04003", "SAT já ativado", "0000", "")
        If Not Digitos(CnpjEmpresa, 14) OrElse String.IsNullOrEmpty(CodigoAtivacao) Then Return Responde(nSessionRandom, "04002", "SEFAZ não reconhece este SAT (CNPJ inválido)", "0000", "")
        SatDll.CodigoAtivacao = CodigoAtivacao
        SatDll.CodigoUf = CodigoUf
        Return Responde(nSessionRandom, "04000", "Ativado corretamente", "0000", "")
    End Function

    Public Function ConsultarStatusOperacional(ByVal nSessionRandom As Integer, ByVal CodigoAtivacao As String) As IntPtr
        If Not CodigoConfere(CodigoAtivacao) Then Return Responde(nSessionRandom, "10001", "Código de ativação inválido", "0000", "")
        Dim agora = Date.Now.ToString("yyyyMMddHHmmss")
        Dim ultima = If(UltimaVenda Is Nothing, "", CStr(UltimaVenda.Attribute("Id")))
        Return Responde(nSessionRandom, "10000", "Resposta com Sucesso", "0000", "", NumeroSerie, If(Rede.Element("tipoLan")?.Value, "DHCP"),
                        If(Rede.Element("lanIP")?.Value, "127.0.0.1"), "02:00:09:00:40:19", If(Rede.Element("lanMask")?.Value, "255.0.0.0"),
                        If(Rede.Element("lanGW")?.Value, ""), If(Rede.Element("lanDNS1")?.Value, ""), If(Rede.Element("lanDNS2")?.Value, ""),
                        "CONECTADO", "ALTO", "4 GB", NumeroCFe * 4 & " KB", agora, "01.00.00", "00.08", ultima, PrimeiraChave, ultima,
                        If(UltimaVenda Is Nothing, "", UltimaVendaHora.ToString("yyyyMMddHHmmss")), agora, "20240101", "20340101", If(Bloqueado, "1", "0"))
    End Function

    ''' <summary>
    ''' Answers 11000 with the code and message of the consulted session's reply, or 11003 when
    ''' that session never happened.
    ''' </summary>
    Public Function ConsultarNumeroSessao(ByVal nSessionRandom As Integer, ByVal CodigoAtivacao As String, ByVal sessaoConsulta As Integer) As IntPtr
        If Not CodigoConfere(CodigoAtivacao) Then Return Responde(nSessionRandom, "11001", "Código de ativação inválido", "0000", "")
        If Not Sessoes.ContainsKey(sessaoConsulta) Then Return Responde(nSessionRandom, "11003", "Sessão não existe", "0000", "")
        Return Responde(nSessionRandom, "11000", "Sessão " & sessaoConsulta.ToString("000000") & " consultada", "0000", Sessoes(sessaoConsulta))
    End Function

    Public Function ConfigurarInterfaceDeRede(ByVal nSessionRandom As Integer, ByVal CodigoAtivacao As String, ByVal DadosConfiguracao As String) As IntPtr
        If Not CodigoConfere(CodigoAtivacao) Then Return Responde(nSessionRandom, "12001", "Código de ativação inválido", "0000", "")
        Try
            Dim config = XElement.Parse(DadosConfiguracao)
            If config.Name.LocalName = "config" AndAlso config.Element("tipoInter") IsNot Nothing Then
                Rede = config
                Return Responde(nSessionRandom, "12000", "Rede Configurada com Sucesso", "0000", "")
            End If
        Catch ex As Exception
        End Try
        Return Responde(nSessionRandom, "12002", "Dados fora do padrão a ser informado", "0000", "")
    End Function

    ''' <summary>
    ''' CnpjDesenvolvedoraContribuinte is the developer's CNPJ followed by the taxpayer's (28 digits).
    ''' Once a signature is registered, a sale must carry it in signAC.
    ''' </summary>
    Public Function AssociarAssinatura(ByVal nSessionRandom As Integer, ByVal CodigoAtivacao As String, ByVal CnpjDesenvolvedoraContribuinte As String, ByVal AssinaturaDigital As String) As IntPtr
        If Not CodigoConfere(CodigoAtivacao) Then Return Responde(nSessionRandom, "13001", "Código de ativação inválido", "0000", "")
        If Not Digitos(CnpjDesenvolvedoraContribuinte, 28) OrElse String.IsNullOrEmpty(AssinaturaDigital) Then Return Responde(nSessionRandom, "13003", "Assinatura fora do padrão informado", "0000", "")
        AssinaturaAC = AssinaturaDigital
        Return Responde(nSessionRandom, "13000", "Assinatura do AC Registrada", "0000", "")
    End Function

    Public Function BloquearSAT(ByVal nSessionRandom As Integer, ByVal CodigoAtivacao As String) As IntPtr
        If Not CodigoConfere(CodigoAtivacao) Then Return Responde(nSessionRandom, "16001", "Código de ativação inválido", "0000", "")
        If Bloqueado Then Return Responde(nSessionRandom, "16002", "Equipamento SAT já está bloqueado", "0000", "")
        Bloqueado = True
        Return Responde(nSessionRandom, "16000", "Equipamento SAT bloqueado com sucesso", "0000", "")
    End Function

    Public Function DesbloquearSAT(ByVal nSessionRandom As Integer, ByVal CodigoAtivacao As String) As IntPtr
        If Not CodigoConfere(CodigoAtivacao) Then Return Responde(nSessionRandom, "17001", "Código de ativação inválido", "0000", "")
        Bloqueado = False
        Return Responde(nSessionRandom, "17000", "Equipamento SAT desbloqueado com sucesso", "0000", "")
    End Function

    ''' <summary>
    ''' oPCAO 1 changes the activation code given the current one; this device has no emergency code
    ''' (oPCAO 2).
    ''' </summary>
    Public Function TrocarCodigoDeAtivacao(ByVal nSessionRandom As Integer, ByVal CodigoAtivacao As String, ByVal oPCAO As Integer, ByVal novoCodigo As String, ByVal confirmaCodigo As String) As IntPtr
        If oPCAO <> 1 Then Return Responde(nSessionRandom, "18002", "Código de ativação de emergência incorreto", "0000", "")
        If Not CodigoConfere(CodigoAtivacao) Then Return Responde(nSessionRandom, "18001", "Código de ativação inválido", "0000", "")
        If String.IsNullOrEmpty(novoCodigo) OrElse novoCodigo <> confirmaCodigo Then Return Responde(nSessionRandom, "18099", "Novo código e confirmação diferem", "0000", "")
        SatDll.CodigoAtivacao = novoCodigo
        Return Responde(nSessionRandom, "18000", "Código de ativação alterado com sucesso", "0000", "")
    End Function

    Public Function AtualizarSoftwareSAT(ByVal nSessionRandom As Integer, ByVal CodigoAtivacao As String) As IntPtr
        If Not CodigoConfere(CodigoAtivacao) Then Return Responde(nSessionRandom, "14001", "Código de ativação inválido", "0000", "")
        Return Responde(nSessionRandom, "14000", "Software atualizado com sucesso", "0000", "")
    End Function

    ''' <summary>
    ''' The log in Base64: one line per call answered (time, session, result code).
    ''' </summary>
    Public Function ExtrairLogs(ByVal nSessionRandom As Integer, ByVal CodigoAtivacao As String) As IntPtr
        If Not CodigoConfere(CodigoAtivacao) Then Return Responde(nSessionRandom, "15001", "Código de ativação inválido", "0000", "")
        Return Responde(nSessionRandom, "15000", "Transferência completa", "0000", "", Convert.ToBase64String(Encoding.ASCII.GetBytes(Registro.ToString())))
    End Function

    Public Function ComunicarCertificadoICPBRASIL(ByVal nSessionRandom As Integer, ByVal CodigoAtivacao As String, ByVal AssinaturaDigital As String) As IntPtr
        If Not CodigoConfere(CodigoAtivacao) Then Return Responde(nSessionRandom, "05001", "Código de ativação inválido", "0000", "")
        If String.IsNullOrEmpty(AssinaturaDigital) Then Return Responde(nSessionRandom, "05003", "Certificado inválido", "0000", "")
        Return Responde(nSessionRandom, "05000", "Certificado transmitido com sucesso", "0000", "")
    End Function

    ''' <summary>
    ''' Issues the sale as a test CF-e: checked and completed like a sale, but neither numbered nor
    ''' kept as the last sale.
    ''' </summary>
    Public Function TesteFimAFim(ByVal nSessionRandom As Integer, ByVal CodigoAtivacao As String, ByVal dadosVenda As String) As IntPtr
        If Not CodigoConfere(CodigoAtivacao) Then Return Responde(nSessionRandom, "09001", "Código de ativação inválido", "0000", "")
        Dim agora = Date.Now
        Try
            Dim cfe = MontaVenda(dadosVenda, agora, True)
            Dim inf = cfe.Element("infCFe")
            Return Responde(nSessionRandom, "09000", "Emitido com sucesso", "0000", "", Convert.ToBase64String(Encoding.UTF8.GetBytes(cfe.ToString())),
                            agora.ToString("yyyyMMddHHmmss"), inf.Element("ide").Element("nCFe").Value, CStr(inf.Attribute("Id")))
        Catch r As Rejeicao
            Return Responde(nSessionRandom, "09099", r.Message, r.Codigo, "")
        End Try
    End Function

    ''' <summary>
    ''' Answers 06000 with the CF-e, or 06010 with the rejection code (field 2) and text (field 3).
    ''' </summary>
    Public Function EnviarDadosVenda(ByVal nSessionRandom As Integer, ByVal CodigoAtivacao As String, ByVal dadosVenda As String) As IntPtr
        If Not CodigoConfere(CodigoAtivacao) Then Return Responde(nSessionRandom, "06001", "0000", "Código de ativação inválido", "0000", "")
        If Bloqueado Then Return Responde(nSessionRandom, "06006", "0000", "SAT bloqueado pelo contribuinte", "0000", "")
        Dim agora = Date.Now
        Try
            Dim cfe = MontaVenda(dadosVenda, agora, False)
            If AssinaturaAC IsNot Nothing AndAlso cfe.Element("infCFe").Element("ide").Element("signAC").Value <> AssinaturaAC Then
                Return Responde(nSessionRandom, "06004", "0000", "Vinculação do AC não confere", "0000", "")
            End If
            NumeroCFe += 1
            UltimaVenda = cfe.Element("infCFe")
            UltimaVendaHora = agora
            UltimaVendaCancelada = False
            If PrimeiraChave = "" Then PrimeiraChave = CStr(UltimaVenda.Attribute("Id"))
            Return Responde(nSessionRandom, Emitido("06000", "Emitido com sucesso + conteúdo notas.", cfe, agora))
        Catch r As Rejeicao
            Return Responde(nSessionRandom, "06010", r.Codigo, r.Message, "0000", "")
        End Try
    End Function

    ''' <summary>
    ''' Cancels the last sale, within 30 minutes of it, by the key given (with its "CFe" prefix),
    ''' which the cancellation XML must name in chCanc. Answers 07000 with the cancellation CF-e, or
    ''' 07007 with the rejection code (field 2) and text (field 3).
    ''' </summary>
    Public Function CancelarUltimaVenda(ByVal nSessionRandom As Integer, ByVal CodigoAtivacao As String, ByVal chave As String, ByVal dadosCancelamento As String) As IntPtr
        If Not CodigoConfere(CodigoAtivacao) Then Return Responde(nSessionRandom, "07001", "0000", "Código de ativação inválido", "0000", "")
        If Bloqueado Then Return Responde(nSessionRandom, "07006", "0000", "SAT bloqueado pelo contribuinte", "0000", "")
        Dim agora = Date.Now
        Try
            If UltimaVenda Is Nothing OrElse chave <> CStr(UltimaVenda.Attribute("Id")) Then Throw New Rejeicao("1412", "CF-e a cancelar não é o último emitido")
            If UltimaVendaCancelada Then Throw New Rejeicao("1218", "Chave de acesso do CF-e-SAT já consta como cancelado")
            If agora - UltimaVendaHora > TimeSpan.FromMinutes(30) Then Throw New Rejeicao("1210", "CF-e a cancelar emitido há mais de 30 minutos")
            Dim canc = Ler(dadosCancelamento, "CFeCanc")
            Dim inf = canc.Element("infCFe")
            If CStr(inf.Attribute("chCanc")) <> chave Then Throw New Rejeicao("1270", "Chave de acesso do CFe a ser cancelado inválido")
            inf.AddFirst(New XElement("dEmi", UltimaVenda.Element("ide").Element("dEmi").Value), New XElement("hEmi", UltimaVenda.Element("ide").Element("hEmi").Value))
            Identifica(inf, UltimaVenda.Element("emit").Element("CNPJ").Value, agora, dadosCancelamento, NumeroCFe + 1)
            inf.Element("emit")?.ReplaceWith(New XElement(UltimaVenda.Element("emit")))
            inf.Element("total")?.Remove()
            inf.Add(New XElement("total", New XElement("vCFe", UltimaVenda.Element("total").Element("vCFe").Value)))
            Assina(inf, agora)
            NumeroCFe += 1
            UltimaVendaCancelada = True
            Return Responde(nSessionRandom, Emitido("07000", "Cupom cancelado com sucesso + conteúdo CF-e-SAT cancelado.", canc, agora))
        Catch r As Rejeicao
            Return Responde(nSessionRandom, "07007", r.Codigo, r.Message, "0000", "")
        End Try
    End Function

    ''' <summary>
    ''' The fields after the session of a CF-e reply: code, 0000, message, 0000, SEFAZ message (empty),
    ''' CF-e in Base64, timestamp, access key, total, the buyer's CPF or CNPJ, QR code signature.
    ''' </summary>
    Private Function Emitido(ByVal codigo As String, ByVal mensagem As String, ByVal cfe As XElement, ByVal agora As Date) As String()
        Dim inf = cfe.Element("infCFe")
        Return {codigo, "0000", mensagem, "0000", "", Convert.ToBase64String(Encoding.UTF8.GetBytes(cfe.ToString())), agora.ToString("yyyyMMddHHmmss"),
                CStr(inf.Attribute("Id")), inf.Element("total").Element("vCFe").Value, Comprador(inf), inf.Element("ide").Element("assinaturaQRCODE").Value}
    End Function

    ''' <summary>
    ''' Checks the sale XML and completes it into the CF-e: each item's vProd (qCom x vUnCom, rounded
    ''' for indRegra A, truncated for T), vItem and tax values, the totals, the change and the
    ''' identification.
    ''' </summary>
    Private Function MontaVenda(ByVal dados As String, ByVal agora As Date, ByVal teste As Boolean) As XElement
        Dim cfe = Ler(dados, "CFe")
        Dim inf = cfe.Element("infCFe")
        If Not {"0.06", "0.07", "0.08"}.Contains(CStr(inf.Attribute("versaoDadosEnt"))) Then Throw New Rejeicao("1004", "Versão do leiaute do arquivo de entrada do SAT não é válida")
        If Not Digitos(inf.Element("ide")?.Element("CNPJ")?.Value, 14) Then Throw New Rejeicao("1224", "CNPJ da Software House inválido")
        Dim emit = inf.Element("emit")
        If Not Digitos(emit?.Element("CNPJ")?.Value, 14) Then Throw New Rejeicao("1207", "CNPJ do emitente inválido")
        If If(emit.Element("IE")?.Value, "") = "" Then Throw New Rejeicao("1229", "IE do emitente não informada")
        Dim soma As New Dictionary(Of String, Decimal) From {{"vICMS", 0D}, {"vProd", 0D}, {"vDesc", 0D}, {"vPIS", 0D}, {"vCOFINS", 0D}, {"vPISST", 0D}, {"vCOFINSST", 0D}, {"vOutro", 0D}}
        Dim itens = 0, vItens = 0D
        For Each det In inf.Elements("det")
            itens += 1
            If CStr(det.Attribute("nItem")) <> CStr(itens) Then Throw New Rejeicao("1019", "numeração dos itens não é sequencial crescente")
            Dim prod = det.Element("prod")
            If If(prod?.Element("cProd")?.Value, "") = "" Then Throw New Rejeicao("1459", "Código do produto ou serviço em branco")
            If If(prod.Element("xProd")?.Value, "") = "" Then Throw New Rejeicao("1461", "Descrição do produto ou serviço em branco")
            If If(prod.Element("uCom")?.Value, "") = "" Then Throw New Rejeicao("1463", "Unidade Comercial do produto ou serviço em branco")
            Dim regra = If(prod.Element("indRegra")?.Value, "")
            If regra <> "A" AndAlso regra <> "T" Then Throw New Rejeicao("1467", "Regra de cálculo do item " & itens & " inválida (diferente de A e T)")
            Dim bruto = Valor(prod, "qCom", "1464") * Valor(prod, "vUnCom", "1465")
            Dim vProd = If(regra = "A", Math.Round(bruto, 2, MidpointRounding.AwayFromZero), Math.Truncate(bruto * 100) / 100)
            Dim vItem = vProd - Valor(prod, "vDesc", "1468", True) + Valor(prod, "vOutro", "1469", True)
            prod.Element("vUnCom").AddAfterSelf(New XElement("vProd", Dinheiro(vProd)))
            Dim anterior = If(prod.Element("vOutro"), If(prod.Element("vDesc"), prod.Element("indRegra")))
            anterior.AddAfterSelf(New XElement("vItem", Dinheiro(vItem)))
            soma("vProd") += vProd
            soma("vDesc") += Valor(prod, "vDesc", "1468", True)
            soma("vOutro") += Valor(prod, "vOutro", "1469", True)
            vItens += vItem
            For Each aliquota In det.Descendants().Where(Function(e) {"pICMS", "pPIS", "pCOFINS", "vAliqProd"}.Contains(e.Name.LocalName)).ToList()
                Dim grupo = aliquota.Parent.Parent.Name.LocalName
                Dim baseCalculo = If(aliquota.Name.LocalName = "pICMS", vItem / 100, If(aliquota.Name.LocalName = "vAliqProd", Valor(aliquota.Parent, "qBCProd", "1483"), Valor(aliquota.Parent, "vBC", "1479")))
                Dim imposto = Math.Round(baseCalculo * Valor(aliquota.Parent, aliquota.Name.LocalName, "1473"), 2, MidpointRounding.AwayFromZero)
                aliquota.AddAfterSelf(New XElement("v" & grupo, Dinheiro(imposto)))
                If soma.ContainsKey("v" & grupo) Then soma("v" & grupo) += imposto
            Next
        Next
        If itens = 0 Then Throw New Rejeicao("1999", "Erro não identificado (CF-e sem itens)")
        Dim total = inf.Element("total")
        If total Is Nothing Then total = New XElement("total") : inf.Elements("det").Last().AddAfterSelf(total)
        Dim descAcr = total.Element("DescAcrEntr")
        Dim vCFe = vItens - If(descAcr Is Nothing, 0D, Valor(descAcr, "vDescSubtot", "1220", True) - Valor(descAcr, "vAcresSubtot", "1228", True))
        Dim pgto = inf.Element("pgto")
        If pgto Is Nothing Then Throw New Rejeicao("1999", "Erro não identificado (CF-e sem pagamento)")
        Dim pago = pgto.Elements("MP").Sum(Function(mp) Valor(mp, "vMP", "1998"))
        If vCFe < 0 OrElse pago < vCFe Then Throw New Rejeicao("1998", "Não é possível gerar o cupom com os dados de entrada informados, pois resultam valores negativos.")
        total.AddFirst(New XElement("ICMSTot", soma.Select(Function(s) New XElement(s.Key, Dinheiro(s.Value)))), New XElement("vCFe", Dinheiro(vCFe)))
        pgto.Add(New XElement("vTroco", Dinheiro(pago - vCFe)))
        Identifica(inf, emit.Element("CNPJ").Value, agora, dados, If(teste, 0, NumeroCFe + 1))
        Assina(inf, agora)
        Return cfe
    End Function

    ''' <summary>
    ''' Numbers the document: Id and versions on infCFe, and in ide the state, the code drawn from
    ''' the sent XML and the time, the model, the serial, the CF-e number, the date and time and the
    ''' key's check digit.
    ''' </summary>
    Private Sub Identifica(ByVal inf As XElement, ByVal cnpjEmitente As String, ByVal agora As Date, ByVal dados As String, ByVal numero As Integer)
        Dim resumo = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(dados & agora.Ticks))
        Dim codigo = (BitConverter.ToUInt32(resumo, 0) Mod 1000000UI).ToString("000000")
        Dim chave = CodigoUf.ToString("00") & agora.ToString("yyMM") & cnpjEmitente & "59" & NumeroSerie & numero.ToString("000000") & codigo
        Dim peso = 2, soma = 0
        For i = chave.Length - 1 To 0 Step -1
            soma += (AscW(chave(i)) - 48) * peso
            peso = If(peso = 9, 2, peso + 1)
        Next
        Dim digito = If(soma Mod 11 < 2, 0, 11 - soma Mod 11)
        inf.SetAttributeValue("Id", "CFe" & chave & digito)
        inf.SetAttributeValue("versao", "0.08")
        inf.SetAttributeValue("versaoSB", "010000")
        inf.Element("ide").AddFirst(New XElement("cUF", CodigoUf.ToString("00")), New XElement("cNF", codigo), New XElement("mod", "59"),
                                    New XElement("nserieSAT", NumeroSerie), New XElement("nCFe", numero.ToString("000000")),
                                    New XElement("dEmi", agora.ToString("yyyyMMdd")), New XElement("hEmi", agora.ToString("HHmmss")),
                                    New XElement("cDV", digito), New XElement("tpAmb", If(numero = 0, "2", "1")))
    End Sub

    ''' <summary>
    ''' The device's QR code signature: SHA-256 of key, timestamp, total and buyer, in Base64, after
    ''' signAC.
    ''' </summary>
    Private Sub Assina(ByVal inf As XElement, ByVal agora As Date)
        Dim dados = String.Join("|", CStr(inf.Attribute("Id")).Substring(3), agora.ToString("yyyyMMddHHmmss"), inf.Element("total").Element("vCFe").Value, Comprador(inf))
        inf.Element("ide").Element("signAC").AddAfterSelf(New XElement("assinaturaQRCODE", Convert.ToBase64String(SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(dados)))))
    End Sub

    Private Function Comprador(ByVal inf As XElement) As String
        Return If(inf.Element("dest")?.Element("CNPJ")?.Value, If(inf.Element("dest")?.Element("CPF")?.Value, ""))
    End Function

    Private Function Ler(ByVal dados As String, ByVal raiz As String) As XElement
        Try
            Dim documento = XElement.Parse(dados)
            If documento.Name.LocalName = raiz AndAlso documento.Element("infCFe")?.Element("ide")?.Element("signAC") IsNot Nothing Then Return documento
        Catch ex As Exception
        End Try
        Throw New Rejeicao("1999", "Erro não identificado (XML de entrada inválido)")
    End Function

    ''' <summary>
    ''' The decimal in element nome of pai; a missing optional element is 0; a missing, unreadable or
    ''' negative one is rejected with the code given.
    ''' </summary>
    Private Function Valor(ByVal pai As XElement, ByVal nome As String, ByVal rejeicao As String, Optional ByVal opcional As Boolean = False) As Decimal
        Dim numero As Decimal
        If opcional AndAlso pai.Element(nome) Is Nothing Then Return 0D
        If pai.Element(nome) Is Nothing OrElse Not Decimal.TryParse(pai.Element(nome).Value, NumberStyles.Number, Invariante, numero) OrElse numero < 0 Then
            Throw New Rejeicao(rejeicao, "Valor de " & nome & " inválido")
        End If
        Return numero
    End Function

    Private Function Dinheiro(ByVal valor As Decimal) As String
        Return valor.ToString("0.00", Invariante)
    End Function

    Private Function Digitos(ByVal texto As String, ByVal tamanho As Integer) As Boolean
        Return texto IsNot Nothing AndAlso texto.Length = tamanho AndAlso texto.All(AddressOf Char.IsDigit)
    End Function

    Private Function CodigoConfere(ByVal codigo As String) As Boolean
        If CodigoAtivacao Is Nothing AndAlso Not String.IsNullOrEmpty(codigo) Then CodigoAtivacao = codigo
        Return codigo = CodigoAtivacao
    End Function

    Private Function Responde(ByVal sessao As Integer, ByVal ParamArray campos As String()) As IntPtr
        UltimaSessao = sessao
        Sessoes(sessao) = campos(0) & " " & If(Digitos(campos(1), 4), campos(2), campos(1))
        Registro.AppendLine(Date.Now.ToString("yyyyMMddHHmmss") & " " & sessao.ToString("000000") & " " & campos(0))
        Return Texto(sessao.ToString("000000") & "|" & String.Join("|", campos))
    End Function

    Private Function Texto(ByVal conteudo As String) As IntPtr
        If Resposta <> IntPtr.Zero Then Marshal.FreeHGlobal(Resposta)
        Resposta = Marshal.StringToHGlobalAnsi(conteudo)
        Return Resposta
    End Function

End Module
