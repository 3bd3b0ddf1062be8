' Stands in for the local web server (PHP pages on http://<SERVER>:<PortaWamp>) that MeltaNo, ObviVik and MisaLix call:
' only the pages they call, doing their work here (files of the www folder, folders, uploads, the SAT request/response
' INI files, lookups in the evrafen tables); the maker's encryption, map geocoding and the DANFE are plain stand-ins,
' and licence data is refused.
' Start: GwServer.exe [--porta 80] [--www <pasta www>] [--sat <pasta dos ObviVikReq/Resp .ini>] [--conexao <MySQL>]
Partial Module GwServer
    Private Porta As String = "80"
    Private PastaWww As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www")
    Private PastaSat As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sat")
    Private Conexao As String = "server=127.0.0.1;user id=root;database=evrafen"

    Private ReadOnly Trava As New Object

    Sub Main(args As String())
        For i = 0 To args.Length - 2 Step 2
            Select Case args(i).ToLowerInvariant
                Case "--porta" : Porta = args(i + 1)
                Case "--www" : PastaWww = Path.GetFullPath(args(i + 1))
                Case "--sat" : PastaSat = Path.GetFullPath(args(i + 1))
                Case "--conexao" : Conexao = args(i + 1)
            End Select
        Next
        Directory.CreateDirectory(PastaWww)
        Directory.CreateDirectory(PastaSat)
        ' HTTP is read from the socket: Mono's HttpListener answers 411 to the POSTs the programs send with no body and
        ' no Content-Length.
        Dim servidor As New Sockets.TcpListener(IPAddress.Any, CInt(Porta))
        servidor.Start()
        Console.WriteLine("GwServer: porta " & Porta & ", www " & PastaWww & ", Sat " & PastaSat)
        Do
            Dim cliente = servidor.AcceptTcpClient()
            Threading.Tasks.Task.Run(Sub() Conversa(cliente))
        Loop
    End Sub

    ' One request a connection; pages run one at a time, so the INI files and folders are never written twice at once.
    Private Sub Conversa(cliente As Sockets.TcpClient)
        Using cliente
            Try
                Dim pedido = LePedido(cliente.GetStream())
                Console.WriteLine(pedido.Alvo)
                SyncLock Trava
                    Try
                        Atende(pedido)
                    Catch ex As UnauthorizedAccessException
                        Responde(pedido, ex.Message, 403)
                    Catch ex As Exception
                        Responde(pedido, ex.Message, 500)
                    End Try
                End SyncLock
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
        End Using
    End Sub

    Private Class Pedido
        Public Fluxo As Stream, Alvo As String, Caminho As String, Consulta As Specialized.NameValueCollection, TipoConteudo As String = "", Corpo As Byte() = {}
    End Class

    Private Function LePedido(fluxo As Stream) As Pedido
        fluxo.ReadTimeout = 10000
        Dim cabecalho As New StringBuilder
        Do Until cabecalho.Length >= 4 AndAlso cabecalho.ToString(cabecalho.Length - 4, 4) = vbCrLf & vbCrLf
            Dim b = fluxo.ReadByte()
            If b < 0 Then Throw New EndOfStreamException("Pedido incompleto")
            cabecalho.Append(ChrW(b))
        Loop
        Dim linhas = cabecalho.ToString.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Dim pedido As New Pedido With {.Fluxo = fluxo, .Alvo = linhas(0)}
        Dim alvo = linhas(0).Split(" "c)(1), interrogacao = alvo.IndexOf("?"c)
        pedido.Caminho = Uri.UnescapeDataString(If(interrogacao < 0, alvo, alvo.Substring(0, interrogacao))).Replace("\", "/")
        pedido.Consulta = Web.HttpUtility.ParseQueryString(If(interrogacao < 0, "", alvo.Substring(interrogacao + 1)))
        For Each linha In linhas.Skip(1).Where(Function(l) l.Contains(":"))
            Dim valor = linha.Substring(linha.IndexOf(":"c) + 1).Trim
            Select Case linha.Substring(0, linha.IndexOf(":"c)).Trim.ToLowerInvariant
                Case "content-length" : pedido.Corpo = New Byte(CInt(valor) - 1) {}
                Case "content-type" : pedido.TipoConteudo = valor
                Case "expect" : fluxo.Write(Encoding.ASCII.GetBytes("HTTP/1.1 100 Continue" & vbCrLf & vbCrLf), 0, 25)
            End Select
        Next
        Dim lidos = 0
        Do While lidos < pedido.Corpo.Length
            Dim n = fluxo.Read(pedido.Corpo, lidos, pedido.Corpo.Length - lidos)
            If n <= 0 Then Throw New EndOfStreamException("Corpo incompleto")
            lidos += n
        Loop
        Return pedido
    End Function

    ' Pages are told apart by file name, whatever the case of the folders before it; any other path is a file of www.
    Private Sub Atende(ctx As Pedido)
        Dim url = ctx.Caminho
        Dim pastaPagina = url.Substring(0, url.LastIndexOf("/"c) + 1)
        ' The provider's file API (GwApiPdv/api/util): an upload named by diretorio= lands in the EmailMarketing folder
        ' beside it, where download/?arquivo=EmailMarketing/<name> reads it back; other arquivo= paths are files there too.
        Dim api = url.IndexOf("/api/util/", StringComparison.OrdinalIgnoreCase)
        If api >= 0 AndAlso url.IndexOf("/UploadFile/diretorio=", api, StringComparison.OrdinalIgnoreCase) >= 0 Then
            SalvaArquivo(ctx, url.Substring(0, api + 1) & "EmailMarketing/", url.Substring(url.IndexOf("="c, api) + 1))
            Responde(ctx, "OK")
            Return
        ElseIf api >= 0 Then
            url = url.Substring(0, api + 1) & Q(ctx, "arquivo")
        End If
        Select Case Path.GetFileName(url).ToLowerInvariant
            Case "requisicao.php" : Responde(ctx, Requisicao(ctx))
            Case "resposta.php" : Responde(ctx, Resposta(Q(ctx, "numero_caixa")))
            Case "criapasta.php"
                Directory.CreateDirectory(Local(pastaPagina & Q(ctx, "caminho")))
                Responde(ctx, "OK")
            Case "salvararquivo.php", "salvaraquivo.php"
                SalvaArquivo(ctx, pastaPagina & Q(ctx, "caminho") & "/")
                Responde(ctx, "OK")
            Case "criptografia.php" : Responde(ctx, Criptografia(Q(ctx, "opcao"), Q(ctx, "dados")))
            Case "validacao.php" : Responde(ctx, Validacao(Q(ctx, "in"), Q(ctx, "id")), 200, "text/html; charset=utf-8")
            Case "clientes.php" : Responde(ctx, Clientes(ctx), 200, "application/json; charset=utf-8")
            Case "localizacaomaps.php" : Responde(ctx, Localizacao(Q(ctx, "endereco")))
            Case "index.php" : Responde(ctx, If(pastaPagina.EndsWith("/consulta/", StringComparison.OrdinalIgnoreCase), PaginaCaptcha(), EmailMarketing(Q(ctx, "idloja"), Q(ctx, "modelo"), Q(ctx, "descricao"))), 200, "text/html; charset=utf-8")
            Case "captcha.php" : Responde(ctx, ImagemCaptcha(), 200, "image/png")
            Case "processa.php" : Responde(ctx, ProcessaCnpj(pastaPagina, Q(ctx, "CNPJ")))
            Case "imprimirdanfe.php" : Responde(ctx, Danfe(Q(ctx, "caminho_xml")))
            Case Else
                Dim arquivo = Local(url)
                If File.Exists(arquivo) Then
                    Responde(ctx, File.ReadAllBytes(arquivo), 200, Tipo(arquivo))
                Else
                    Responde(ctx, "Nao encontrado: " & url, 404)
                End If
        End Select
    End Sub

    ' The first value of a query key (requisicao.php gets numero_caixa twice).
    Private Function Q(ctx As Pedido, nome As String) As String
        Dim valores = ctx.Consulta.GetValues(nome)
        Return If(valores Is Nothing, "", valores(0))
    End Function

    ' A path below www, with / or \ and ".." as the PHP pages took them; each folder or file already there is matched
    ' whatever its case (the code writes Gwfuncoes, gwfuncoes and GwFuncoes).
    Private Function Local(relativo As String) As String
        Dim partes As New List(Of String)
        For Each parte In relativo.Split("/"c, "\"c)
            If parte = ".." Then
                If partes.Count = 0 Then Throw New UnauthorizedAccessException("Fora da pasta www: " & relativo)
                partes.RemoveAt(partes.Count - 1)
            ElseIf parte <> "" AndAlso parte <> "." Then
                partes.Add(parte)
            End If
        Next
        Dim atual = PastaWww
        For Each parte In partes
            Dim existente As String = Nothing
            If Directory.Exists(atual) Then existente = Directory.GetFileSystemEntries(atual).FirstOrDefault(Function(e) String.Equals(Path.GetFileName(e), parte, StringComparison.OrdinalIgnoreCase))
            atual = If(existente, Path.Combine(atual, parte))
        Next
        Return atual
    End Function

    ' WebClient.UploadFile sends one multipart/form-data part; the file keeps its own name inside the folder named.
    Private Sub SalvaArquivo(ctx As Pedido, pasta As String, Optional nomeDado As String = Nothing)
        Dim corpo = ctx.Corpo
        Dim latin1 = Encoding.GetEncoding(28591)
        Dim texto = latin1.GetString(corpo)
        Dim limite = "--" & ctx.TipoConteudo.Substring(ctx.TipoConteudo.IndexOf("boundary=") + 9).Trim(""""c)
        Dim inicio = texto.IndexOf("filename=""") + 10
        Dim nome = Encoding.UTF8.GetString(latin1.GetBytes(texto.Substring(inicio, texto.IndexOf(""""c, inicio) - inicio)))
        nome = If(nomeDado, nome.Substring(nome.LastIndexOfAny({"/"c, "\"c}) + 1))
        Dim dados = texto.IndexOf(vbCrLf & vbCrLf, inicio) + 4
        Dim arquivo = Local(pasta & nome)
        Directory.CreateDirectory(Path.GetDirectoryName(arquivo))
        File.WriteAllBytes(arquivo, corpo.Skip(dados).Take(texto.IndexOf(vbCrLf & limite, dados) - dados).ToArray)
    End Sub

    Private Function Tipo(arquivo As String) As String
        Select Case Path.GetExtension(arquivo).ToLowerInvariant
            Case ".jpg", ".jpeg" : Return "image/jpeg"
            Case ".png" : Return "image/png"
            Case ".pdf" : Return "application/pdf"
            Case ".xml" : Return "text/xml"
            Case Else : Return "application/octet-stream"
        End Select
    End Function

    Private Sub Responde(ctx As Pedido, xml As XElement)
        Responde(ctx, xml.ToString(SaveOptions.DisableFormatting), 200, "text/xml; charset=utf-8")
    End Sub

    Private Sub Responde(ctx As Pedido, texto As String, Optional status As Integer = 200, Optional tipo As String = "text/plain; charset=utf-8")
        Responde(ctx, Encoding.UTF8.GetBytes(texto), status, tipo)
    End Sub

    Private Sub Responde(ctx As Pedido, dados As Byte(), status As Integer, tipo As String)
        Dim cabecalho = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & If(status = 200, " OK", " Erro") & vbCrLf & "Content-Type: " & tipo & vbCrLf &
            "Content-Length: " & dados.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        ctx.Fluxo.Write(cabecalho, 0, cabecalho.Length)
        ctx.Fluxo.Write(dados, 0, dados.Length)
    End Sub
End Module
