' Runs operations on a SAT service reached over HTTP at ServidorSat:PortaWamp. It requests a
' provider path, then polls an XML response for this till's node until the node yields a msg or
' msgsefaz text. Results pass through shared module state: SatMensagemOperacao and
' SatMensagemSefaz hold the last texts read, and some branches also write
' MensagemPadraoSatUsuario, RpsNumeroBilheteria, the emitter serial number, or grids and captions
' on open forms. A call has up to two phases: a first answer checked against an expected
' acknowledgment, then, when AguardarResposta is set, a second polling loop on resposta.php whose
' uppercased answer is judged by the rule ModuloTratamentoRetorno selects.
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Xml
Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports System.Windows.Forms
Imports MeltaNo.clsformapagamento
Imports MeltaNo.clscadastrofornecedor
Imports MeltaNo.clscomissao
Imports Newtonsoft.Json
Imports MySql.Data.MySqlClient
Imports System.Math
Imports System.Media
Imports System.Net.NetworkInformation
Imports System.IO.Ports

Partial Module mdlfuncoesgerais


    ''' <summary>
    ''' Returns True only when the answer read matches what the chosen mode expects; timeouts and
    ''' exceptions return False with the reason in SatMensagemOperacao. Without AguardarResposta the
    ''' outcome rests on the first response alone: it is compared to RespostaRetorno when
    ''' TratarRetorno is set, and accepted otherwise. TempoAguardando bounds only the second loop,
    ''' where zero or less means no limit. ModuloOperacaoMsg picks which form shows progress, and
    ''' ModuloTratamentoRetorno picks the success rule.
    ''' </summary>
    Public Function SatOperacoes(CaminhoProvedor As String, Optional TratarRetorno As Boolean = False, Optional RespostaRetorno As String = "", Optional LimparResposta As Boolean = False, Optional AguardarResposta As Boolean = False, Optional TempoAguardando As Integer = 5, Optional ModuloTratamentoRetorno As String = "", Optional ModuloOperacaoMsg As String = "") As Boolean
        Try
            ' Clearing the globals first means a caller never sees texts from an earlier
            ' operation, even if this call fails before any response is parsed.
            SatMensagemOperacao = ""
            SatMensagemSefaz = ""
            Dim TempoAtual As Date = Date.Now
            Dim tempodec As Integer = 0
            ' One XmlDocument is reused; each Load replaces its whole content, so every poll reads
            ' only the latest response.
            Dim xResp As XmlDocument = New XmlDocument
            Dim xRespLista As XmlNodeList
            Dim xRespNode As XmlNode
            ' When LimparResposta is set, the till's resposta.php is requested once before the
            ' operation and its content discarded; any error there is swallowed so it cannot abort
            ' the call.
            If LimparResposta = True Then
                Try
                    xResp.Load("http://" + ServidorSat + ":" + PortaWamp + "/Gwfuncoes/sat/resposta.php?numero_caixa=" + NumeroCaixa)
                Catch ex As Exception

                End Try
            End If
            ' The timer is restarted here, so time spent on the optional request above does not
            ' count against the first loop's limit.
            SatMensagemOperacao = ""
            SatMensagemSefaz = ""
            TempoAtual = Date.Now
            tempodec = 0
            ' Each pass repeats the request to CaminhoProvedor, so the provider path is hit once
            ' per poll until it answers. This loop has no DoEvents, so forms do not repaint while
            ' it waits.
            Do Until SatMensagemOperacao <> ""
                xResp.Load("http://" + ServidorSat + ":" + PortaWamp + CaminhoProvedor)

                ' The node name carries the till number: NumeroCaixa "3" selects
                ' /geral/numero_caixa3. The path is absolute, so other tills' nodes are ignored,
                ' and a missing node gives an empty list and another poll. A response with no root
                ' element throws, which the outer Catch turns into False.
                xRespLista = xResp.DocumentElement.SelectNodes("/geral/numero_caixa" + NumeroCaixa)

                For Each xRespNode In xRespLista
                    ' Texts from this first request are kept exactly as received, not uppercased,
                    ' so RespostaRetorno must match their case in the comparisons below.
                    If xRespNode.SelectSingleNode("msg") IsNot Nothing Then
                        SatMensagemOperacao = xRespNode.SelectSingleNode("msg").InnerText
                    End If
                    If xRespNode.SelectSingleNode("msgsefaz") IsNot Nothing Then
                        SatMensagemSefaz = xRespNode.SelectSingleNode("msgsefaz").InnerText
                    End If

                Next
                ' Either text ends the wait, so a response carrying only msgsefaz leaves
                ' SatMensagemOperacao empty when the loop is left.
                If SatMensagemOperacao <> "" Or SatMensagemSefaz <> "" Then
                    Exit Do
                End If
                ' The first loop's limit is fixed at 5, compared with the value
                ' CalcularDiferencaDatas returns for these flags, regardless of TempoAguardando.
                tempodec = CalcularDiferencaDatas(TempoAtual, Date.Now, True, True, False, False)
                If tempodec > 5 Then
                    ' The timeout is reported through the message global so callers can show it;
                    ' SatMensagemSefaz stays empty.
                    SatMensagemOperacao = "TEMPO LIMITE EXPIROU"
                    SatOperacoes = False
                    Exit Function
                End If
            Loop
            ' The second phase starts only when the first answer equals RespostaRetorno exactly.
            ' Any other acknowledgment, including an empty one left by a msgsefaz-only response,
            ' fails at once with that text still in SatMensagemOperacao.
            If AguardarResposta = True Then
                If RespostaRetorno <> SatMensagemOperacao Then
                    SatOperacoes = False
                    Exit Function
                End If
                ' Messages and timer are reset so the second loop waits for a fresh answer and
                ' measures its own time from this point.
                SatMensagemOperacao = ""
                SatMensagemSefaz = ""
                TempoAtual = Date.Now
                tempodec = 0
                Do Until SatMensagemOperacao <> ""
                    ' DoEvents keeps the forms responsive and lets the captions below repaint
                    ' while the loop polls.
                    My.Application.DoEvents()
                    ' Progress text goes to the form matching ModuloOperacaoMsg, showing elapsed
                    ' time against TempoAguardando; an unlisted value updates no form.
                    Select Case ModuloOperacaoMsg
                        Case "EXPEDICAO DELIVERY"
                            frm_delivery_expedicao.prgbarra.Caption = "Tempo Atual " + tempodec.ToString + " Limite " + TempoAguardando.ToString
                            My.Application.DoEvents()
                        Case "ATIVA CERTIFICADO", "OBTER NUMERO SERIE SAT"
                            frm_checagemecf.lbltexto.Caption = "Tempo Atual " + tempodec.ToString + " Limite " + TempoAguardando.ToString
                            My.Application.DoEvents()
                        Case "PROGRAMA ABERTO"
                            frm_checagemecf.lbltexto.Caption = "Tempo Atual " + tempodec.ToString + " Limite " + TempoAguardando.ToString
                            My.Application.DoEvents()
                        Case "GERENCIADOR CHECAGEM"
                            frm_checagemecf.lbltexto.Caption = "Tempo Atual " + tempodec.ToString + " Limite " + TempoAguardando.ToString
                            My.Application.DoEvents()
                        Case "RECEBIMENTO"
                            ' Unlike the other branches, the limit is omitted when TempoAguardando
                            ' is zero or less, and no extra DoEvents follows.
                            frm_vendas_recebimento.prgbarra.Caption = "Localizando Gerenciador Sat..." + vbCrLf + "Tempo Atual " + tempodec.ToString & IIf(TempoAguardando > 0, " Limite " + TempoAguardando.ToString, "")
                        Case "CANCELAMENTO"
                            ' The progress bar on the cancellation form is made visible before its
                            ' caption is written.
                            frm_visualiza_cupom_excluir.prgbarra.Visible = True
                            frm_visualiza_cupom_excluir.prgbarra.Caption = "Localizando Gerenciador Sat..." + vbCrLf + "Tempo Atual " + tempodec.ToString + " Limite " + TempoAguardando.ToString
                            My.Application.DoEvents()
                    End Select

                    ' The second loop always polls the till's resposta.php, never CaminhoProvedor,
                    ' so the operation request itself is sent only in the first phase.
                    xResp.Load("http://" + ServidorSat + ":" + PortaWamp + "/Gwfuncoes/sat/resposta.php?numero_caixa=" + NumeroCaixa)

                    xRespLista = xResp.DocumentElement.SelectNodes("/geral/numero_caixa" + NumeroCaixa)

                    For Each xRespNode In xRespLista
                        If xRespNode.SelectSingleNode("msg") IsNot Nothing Then
                            ' Texts are uppercased here, which is why the success literals below
                            ' are written in capitals or passed through UCase.
                            SatMensagemOperacao = UCase(xRespNode.SelectSingleNode("msg").InnerText)
                        End If
                        If xRespNode.SelectSingleNode("msgsefaz") IsNot Nothing Then
                            SatMensagemSefaz = UCase(xRespNode.SelectSingleNode("msgsefaz").InnerText)
                        End If
                        ' Checked inside the node loop, so the first node carrying any text
                        ' decides the outcome. Every branch leaves the function at once, except a
                        ' log extraction that throws.
                        If SatMensagemOperacao <> "" Or SatMensagemSefaz <> "" Then
                            ' Unknown ModuloTratamentoRetorno values fall to Case Else and fail,
                            ' so a new operation needs its own case here.
                            Select Case ModuloTratamentoRetorno
                                Case "NFCE INUTILIZACAO"
                                    ' Comparing against the uppercased literal accepts any casing
                                    ' of that sentence from the service.
                                    If SatMensagemOperacao = UCase("OPERACAO REALIZADA COM SUCESSO") Then
                                        SatOperacoes = True
                                        Exit Function
                                    End If
                                    SatOperacoes = False
                                    Exit Function


                                Case "CONSULTAR CERTIFICADO"
                                    ' Any answer that IsDate accepts counts as success; the text
                                    ' itself stays in SatMensagemOperacao for the caller.
                                    If IsDate(SatMensagemOperacao) Then
                                        SatOperacoes = True
                                        Exit Function
                                    End If
                                    SatOperacoes = False
                                    Exit Function

                                Case "RPS GERA NUMERO"
                                    ' A pipe anywhere in the answer marks success, and the whole
                                    ' uppercased text is stored in RpsNumeroBilheteria without
                                    ' splitting. On failure both bilheteria globals are cleared.
                                    If InStr(SatMensagemOperacao, "|") > 0 Then
                                        RpsNumeroBilheteria = SatMensagemOperacao
                                        SatOperacoes = True
                                        Exit Function
                                    End If
                                    RpsNumeroBilheteria = ""
                                    RpsSerieBilheteria = ""
                                    SatOperacoes = False
                                    Exit Function


                                Case "ATIVA CERTIFICADO"
                                    If SatMensagemOperacao = UCase("SERVICO EM OPERACAO") Then
                                        SatOperacoes = True
                                        Exit Function
                                    End If
                                    SatOperacoes = False
                                    Exit Function

                                Case "ATUALIZAR SAT"
                                    If SatMensagemOperacao = UCase("Software Atualizado com Sucesso") Then
                                        SatOperacoes = True
                                        Exit Function
                                    End If
                                    SatOperacoes = False
                                    Exit Function
                                Case "EXTRAIR LOG SAT"
                                    ' Only this exact answer leads to the download; any other text
                                    ' returns False without touching the grid.
                                    If SatMensagemOperacao = UCase("TRANSFERENCIA COMPLETA") Then
                                        Try
                                            Dim dtw As DataTable = New DataTable
                                            Dim dtw2 As DataTable = New DataTable
                                            dtw2.Columns.Add("Campo", GetType(String))
                                            dtw2.Columns.Add("Descrição", GetType(String))
                                            ' Picks one obvivik_log row for this store and till.
                                            ' The row must hold caminho_arquivo and numero_sessao.
                                            dtw = RealizaConecaoMysqlDinamicaDataTable("select * from obvivik_log where idloja='" + MySqlHelper.EscapeString(Idloja) + "' and numero_caixa='" + MySqlHelper.EscapeString(NumeroCaixa) + "' order by numero_caixa desc limit 0,1", 1, 30, True)
                                            ' With no matching obvivik_log row, the user is told
                                            ' and False is returned.
                                            If dtw.Rows.Count > 0 Then
                                                ' The Sat folder and then its LogsExtraido subfolder
                                                ' are created under the program directory if
                                                ' missing, so DownloadFile has a target folder.
                                                If Directory.Exists(Application.StartupPath + "\Sat") = False Then
                                                    Directory.CreateDirectory(Application.StartupPath + "\Sat")
                                                End If
                                                If Directory.Exists(Application.StartupPath + "\Sat\LogsExtraido") = False Then
                                                    Directory.CreateDirectory(Application.StartupPath + "\Sat\LogsExtraido")
                                                End If
                                                ' The log is fetched from ServidorBancoGw, not
                                                ' ServidorSat, with caminho_arquivo appended right
                                                ' after the port, so that column has to begin with a
                                                ' slash to form a valid URL.
                                                Dim nomeremoto As String = "http://" + ServidorBancoGw + ":" + PortaWamp & dtw.Rows(0)("caminho_arquivo")
                                                ' The local name uses numero_sessao: session 42
                                                ' gives Log42.log, and DownloadFile overwrites an
                                                ' existing file of that name.
                                                Dim nomelocal As String = Application.StartupPath + "\Sat\LogsExtraido\Log" & dtw.Rows(0)("numero_sessao") & ".log"
                                                Dim web As New WebClient()
                                                web.DownloadFile(nomeremoto, nomelocal)
                                                If File.Exists(nomelocal) = True Then
                                                    Dim str As String = IO.File.ReadAllText(nomelocal)
                                                    ' Split on CRLF always yields at least one element,
                                                    ' so a file with LF-only line ends becomes a single
                                                    ' row. Each line fills Campo and leaves Descrição
                                                    ' empty.
                                                    Dim strsplit() As String = Split(str, vbCrLf)
                                                    If strsplit.Length > 0 Then
                                                        For i = 0 To strsplit.Length - 1
                                                            dtw2.Rows.Add(strsplit(i), "")
                                                        Next
                                                    End If
                                                    frm_menufiscal.grdControlLog.DataSource = dtw2
                                                    frm_menufiscal.grdViewLog.BestFitColumns()

                                                    SatOperacoes = True
                                                    Exit Function

                                                End If
                                                ' Reached when the download returned but the local
                                                ' file does not exist.
                                                MsgBox("Não foi possível selecionar o arquivo de log,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                                SatOperacoes = False
                                                Exit Function
                                            End If
                                            MsgBox("Não foi possível selecionar o arquivo de log,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                            SatOperacoes = False
                                            Exit Function
                                        Catch ex As Exception
                                            ' Any exception from the query, folders, download or
                                            ' file read is shown here. The node loop then
                                            ' continues with any remaining node; when it ends, the
                                            ' non-empty SatMensagemOperacao ends the Do loop and
                                            ' the function returns False below.
                                            MsgBox("Não foi possível realizar a gravação do arquivo!", MsgBoxStyle.Critical, "Gw")
                                        End Try
                                    Else
                                        SatOperacoes = False
                                        Exit Function
                                    End If
                                Case "OBTER NUMERO SERIE SAT"
                                    ' Any non-empty answer is taken as the serial number and
                                    ' stored in the emitter configuration. A msgsefaz-only answer
                                    ' stores an empty string, and the call still returns True.
                                    ConfiguracaoSistema.DadosEmissor.EmissorNumeroSerie = SatMensagemOperacao
                                    SatOperacoes = True
                                    Exit Function

                                ' The answer is a pipe-separated status record where position
                                ' decides each field's label. Each position becomes one
                                ' Campo/Descrição row, and a few fields are also kept for the
                                ' warnings built afterwards.
                                Case "CONSULTA OPERACIONAL SAT"
                                    Dim li1 As String = ""
                                    Dim DataUltCommSefaz As String = ""
                                    Dim texto As String = ""
                                    Dim dt As DataTable = New DataTable
                                    Dim desc As String = ""
                                    Dim s1 As String = ""
                                    Dim s2 As String = ""
                                    dt.Columns.Add("Campo", GetType(String))
                                    dt.Columns.Add("Descrição", GetType(String))
                                    ' Split always returns at least one element, so the length
                                    ' check below always passes; positions past 27 are labelled
                                    ' NAO ESPECIFICADO.
                                    Dim msgstring() As String = Split(SatMensagemOperacao, "|")


                                    If msgstring.Length > 0 Then
                                        For i = 0 To msgstring.Length - 1
                                            s1 = msgstring(i)
                                            Select Case i
                                                Case 0
                                                    s2 = "numeroSessao"
                                                Case 1
                                                    s2 = "EEEEE"
                                                Case 2
                                                    s2 = "mensagem"
                                                Case 3
                                                    s2 = "cod"
                                                Case 4
                                                    s2 = "mensagemSEFAZ"
                                                    ' The SEFAZ text at position 4 is kept to be
                                                    ' appended to the user message.
                                                    texto = s1
                                                Case 5
                                                    s2 = "NSERIE"
                                                Case 6
                                                    s2 = "TIPO_LAN"
                                                Case 7
                                                    s2 = "LAN_IP"
                                                Case 8
                                                    s2 = "LAN_MAC"
                                                Case 9
                                                    s2 = "LAN_MASK"
                                                Case 10
                                                    s2 = "LAN_GW"
                                                Case 11
                                                    s2 = "LAN_DNS_1"
                                                Case 12
                                                    s2 = "LAN_DNS_2"
                                                Case 13
                                                    s2 = "STATUS_LAN"
                                                Case 14
                                                    s2 = "NIVEL_BATERIA"
                                                Case 15
                                                    s2 = "MT_TOTAL"
                                                Case 16
                                                    s2 = "MT_USADA"
                                                Case 17
                                                    s2 = "DH_ATUAL"
                                                Case 18
                                                    s2 = "VER_SB"
                                                Case 19
                                                    s2 = "VER_LAYOUT"
                                                Case 20
                                                    s2 = "ULTIMO_CF-E-SAT"

                                                Case 21
                                                    s2 = "LISTA_ INICIAL"
                                                    ' Position 21 is kept to decide whether the
                                                    ' communication-age check below runs.
                                                    li1 = s1

                                                Case 22
                                                    s2 = "LISTA_ FINAL"
                                                Case 23

                                                    ' The first label is overwritten at once, so the row
                                                    ' shows "Ultima Emissão".
                                                    s2 = "DH_CFe"
                                                    s2 = "Ultima Emissão"
                                                    ' Rebuilds a compact timestamp as day/month/year
                                                    ' plus time by character position: "12345678901234"
                                                    ' becomes "78/56/1234 90:12:34". A shorter value
                                                    ' yields empty pieces rather than an error, because
                                                    ' Mid returns "" past the end.
                                                    s1 = Mid(s1, 7, 2) + "/" + Mid(s1, 5, 2) + "/" + Mid(s1, 1, 4) + " " + Mid(s1, 9, 2) + ":" + Mid(s1, 11, 2) + ":" + Mid(s1, 13, 2)

                                                Case 24
                                                    s2 = "Ultima Comunicação Sefaz"
                                                    ' The raw value is saved before reformatting,
                                                    ' because the age check below slices it again by
                                                    ' position.
                                                    DataUltCommSefaz = s1
                                                    s1 = Mid(s1, 7, 2) + "/" + Mid(s1, 5, 2) + "/" + Mid(s1, 1, 4) + " " + Mid(s1, 9, 2) + ":" + Mid(s1, 11, 2) + ":" + Mid(s1, 13, 2)
                                                Case 25
                                                    s2 = "CERT_EMISSAO"
                                                Case 26
                                                    s2 = "CERT_VENCIMENTO"
                                                Case 27
                                                    s2 = "ESTADO_OPERACAO"
                                                    ' The operating-state code is translated to text; an
                                                    ' unknown code keeps its value with a suffix. The
                                                    ' result is kept in desc for the status warning.
                                                    Select Case s1
                                                        Case "0"
                                                            s1 = "DESBLOQUEADO"
                                                        Case "1"
                                                            s1 = "BLOQUEIO SEFAZ"
                                                        Case "2"
                                                            s1 = "BLOQUEIO CONTRIBUINTE"
                                                        Case "3"
                                                            s1 = "BLOQUEIO AUTÔNOMO"
                                                        Case "4"
                                                            s1 = "BLOQUEIO PARA DESATIVAÇÃO"
                                                        Case Else
                                                            s1 &= " NÃO ESPEFICICADO"
                                                    End Select

                                                    desc = s1
                                                Case Else
                                                    s2 = "NAO ESPECIFICADO"
                                            End Select
                                            ' Rows are added in position order, so the grid reads
                                            ' in the same order as the record.
                                            dt.Rows.Add(s2, s1)
                                        Next
                                        ' Except for "MENU FISCAL CONSULTA", the grid on
                                        ' frm_menufiscal is refilled; that caller still gets the
                                        ' user message built below.
                                        If ModuloOperacaoMsg <> "MENU FISCAL CONSULTA" Then
                                            frm_menufiscal.grdControlLog.DataSource = dt
                                            frm_menufiscal.grdViewLog.BestFitColumns()
                                        End If
                                    End If
                                    ' The communication-age warning is built only when position 21
                                    ' is a positive number and position 24 gives a valid date.
                                    ' Otherwise MensagemPadraoSatUsuario keeps whatever value it
                                    ' already had.
                                    If IsNumeric(li1) Then
                                        If CDbl(li1) > 0 Then
                                            If DataUltCommSefaz <> "" Then
                                                ' IsDate and CDate parse by the current culture, so
                                                ' this day-first string is read as intended only
                                                ' where that culture puts the day first.
                                                If IsDate(Mid(DataUltCommSefaz, 7, 2) + "/" + Mid(DataUltCommSefaz, 5, 2) + "/" + Mid(DataUltCommSefaz, 1, 4)) = True Then
                                                    Dim dtatual As Date = Date.Now
                                                    ' Only the date part of the last SEFAZ communication
                                                    ' is compared with now; a negative result is read as
                                                    ' days without communication.
                                                    Dim diasenvio As Double = CalcularDiferencaDatas(dtatual, CDate(Mid(DataUltCommSefaz, 7, 2) + "/" + Mid(DataUltCommSefaz, 5, 2) + "/" + Mid(DataUltCommSefaz, 1, 4)), False, False, True, False)
                                                    If diasenvio < 0 Then
                                                        ' The sign is stripped for display: a difference of
                                                        ' -3 gives "Já Faz 3 dia(s) ...".
                                                        MensagemPadraoSatUsuario = "Já Faz " + Replace(diasenvio, "-", "") + " dia(s) sem comunicação do SAT com o SEFAZ verifique com a sua contabilidade o tempo limite para o envio manual dos arquivos" + vbCrLf + " Xmls. O não cumprimento da obrigação fiscal poderá ocasionar em multa para o Estabelecimento."
                                                    Else
                                                        ' A non-negative difference clears the warning.
                                                        MensagemPadraoSatUsuario = ""
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                    ' Any state other than DESBLOQUEADO replaces the
                                    ' communication-age warning with the status line; an empty
                                    ' desc means position 27 was absent.
                                    If desc <> "" Then
                                        If desc <> "DESBLOQUEADO" Then
                                            MensagemPadraoSatUsuario = "STATUS DO SAT: " + desc
                                        End If
                                    End If
                                    If texto <> "" Then
                                        ' Appends the SEFAZ text to whatever the global holds now,
                                        ' including a value left by an earlier call when neither
                                        ' branch above assigned it.
                                        MensagemPadraoSatUsuario += " " + texto
                                    End If
                                    ' This mode returns True whatever the fields contained;
                                    ' findings reach the user only through the grid and
                                    ' MensagemPadraoSatUsuario.
                                    SatOperacoes = True
                                    Exit Function

                                Case "TESTE FIM A FIM"
                                    If SatMensagemOperacao = UCase("Emitido com sucesso") Then
                                        SatOperacoes = True
                                        Exit Function

                                    End If
                                    SatOperacoes = False
                                    Exit Function

                                Case "CONSULTA SAT"
                                    ' Unlike the other checks, this literal includes a trailing
                                    ' period, which the answer must match exactly.
                                    If SatMensagemOperacao = "SAT EM OPERACAO." Then
                                        SatOperacoes = True
                                        Exit Function
                                    End If
                                    SatOperacoes = False
                                    Exit Function

                                Case "NFCE CANCELAR CUPOM"
                                    If SatMensagemOperacao = "OPERACAO REALIZADA COM SUCESSO" Then
                                        SatOperacoes = True
                                        Exit Function
                                    End If
                                    SatOperacoes = False
                                    Exit Function

                                Case "CANCELAMENTO CUPOM SAT"
                                    ' Accepts both a fresh cancellation and an access key already
                                    ' cancelled, each spelled with and without the hyphens in
                                    ' CF-E.
                                    If (SatMensagemOperacao = "CUPOM CANCELADO COM SUCESSO + CONTEUDO CF-E SAT CANCELADO." Or SatMensagemOperacao = "CHAVE DE ACESSO DO CF-E-SAT JA CONSTA COMO CANCELADO" Or SatMensagemOperacao = "CUPOM CANCELADO COM SUCESSO + CONTEUDO CF E SAT CANCELADO." Or SatMensagemOperacao = "CHAVE DE ACESSO DO CF E SAT JA CONSTA COMO CANCELADO") Then
                                        SatOperacoes = True
                                        Exit Function
                                    End If
                                    SatOperacoes = False
                                    Exit Function

                                Case "NFCE CUPOM"
                                    If SatMensagemOperacao = "EMITIDO COM SUCESSO" Then
                                        SatOperacoes = True
                                        Exit Function
                                    End If
                                    SatOperacoes = False
                                    Exit Function

                                Case "CUPOM SAT"
                                    If SatMensagemOperacao = "EMITIDO COM SUCESSO" Then
                                        SatOperacoes = True
                                        Exit Function
                                    End If
                                    SatOperacoes = False
                                    Exit Function

                                Case "PROGRAMA ABERTO"
                                    If SatMensagemOperacao = "ABERTO" Then
                                        SatOperacoes = True
                                        Exit Function
                                    End If
                                    SatOperacoes = False
                                    Exit Function

                                Case "GERENCIADOR"
                                    If SatMensagemOperacao = "ATIVO" Then
                                        SatOperacoes = True
                                        Exit Function
                                    End If
                                    SatOperacoes = False
                                    Exit Function

                                Case Else
                                    SatOperacoes = False
                                    Exit Function

                            End Select
                        End If
                    Next
                    ' Elapsed time is re-measured after each pass over the nodes, whether or not
                    ' any node carried text.
                    tempodec = CalcularDiferencaDatas(TempoAtual, Date.Now, True, True, False, False)
                    ' With TempoAguardando zero or less there is no timeout, and the loop polls
                    ' until the service answers or a request throws.
                    If TempoAguardando > 0 Then
                        If tempodec > TempoAguardando Then
                            SatMensagemOperacao = "TEMPO LIMITE EXPIROU"
                            SatOperacoes = False
                            Exit Function
                        End If
                    End If

                Loop
                ' Reached only after a failed log extraction left SatMensagemOperacao set without
                ' returning, so that path ends as False.
                SatOperacoes = False
                Exit Function
            End If
            ' Reached only without AguardarResposta. A msgsefaz-only response compares an empty
            ' SatMensagemOperacao with RespostaRetorno.
            If TratarRetorno = True Then
                If RespostaRetorno = SatMensagemOperacao Then
                    SatOperacoes = True
                Else
                    SatOperacoes = False
                End If
            Else
                ' Without TratarRetorno any first answer counts as success, including one that
                ' carries only a SEFAZ text.
                SatOperacoes = True
            End If
        Catch ex As Exception
            ' Network, XML and form errors all end here; the exception text replaces the message
            ' so the caller can show it.
            SatMensagemOperacao = ex.Message
            SatOperacoes = False
        End Try

    End Function
End Module
