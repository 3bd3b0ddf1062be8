''' <summary>
''' Decides whether the configured fiscal printer serial marks an emulator and, if so, allows it
''' only while an expiry date, terminal number and store id held in an encrypted local file still
''' match this machine. When the file is missing or the date has passed, it is fetched again from a
''' remote service. The class also writes and reads an encrypted INI file with the sat and gerencial
''' flags. Every encrypt or decrypt step goes through cls_utilitarios.XmlCriptografarDados, which is
''' an HTTP call, so these methods need that server to be reachable. VerificaEmulador only reads
''' ModoGerencial, so LerArquivoLicencaNet must run before it for that flag to count.
''' </summary>
Public Class cls_configuracao
    Public DadosEmissor As New cls_configuracao_emissor
    Public DadosComputador As New cls_configuracao_dados_computador
    Public Geral As New cls_configuracao_geral
    Public Observacao As New cls_observacao
    Public Vendas As New cls_sub_vendas
    ''' <summary>
    ''' Used for every encryption round-trip and for the remote date lookup.
    ''' </summary>
    Private utilitarios As New cls_utilitarios
    ''' <summary>
    ''' Returns normally when the check passes or does not apply. Any failure is thrown as an
    ''' Exception with a Portuguese message, so callers must catch it.
    ''' </summary>
    Public Sub VerificaEmulador()
        Try
            ' Runs before any early exit, so machine information is loaded even when the emulator
            ' check is skipped.
            Call DadosComputador.CarregaInformacaoMaquina()
            ' Any launch module set to "1", or gerencial mode, skips the whole check.
            If MdlLicenca.ModuloMesaLancamento = "1" Or MdlLicenca.ModuloCartaoLancamento = "1" Or MdlLicenca.ModuloTerminalDeliveryLancamento = "1" Or ConfiguracaoSistema.DadosEmissor.ModoGerencial = True Then Exit Sub
            Dim dataEmulador As String = "", usuarioEmulador As String = ""
            If ConfiguracaoSistema.DadosEmissor.EmissorAtivo = False Then Exit Sub
            If MdlLicenca.ModuloBilheteiro = "SIM" Then Exit Sub
            If ConfiguracaoSistema.DadosEmissor.EmissorNumeroSerie = "" Then
                Throw New Exception("Nº Série do Ecf não foi informado,operação cancelada!")
            Else
                Dim nSerie As String = ""
                ' Builds a key from the first two and last four characters. For example,
                ' "EP081300000000000001" gives "EP" + "0001" = "EP0001".
                nSerie = Mid(ConfiguracaoSistema.DadosEmissor.EmissorNumeroSerie, 1, 2) + Right(ConfiguracaoSistema.DadosEmissor.EmissorNumeroSerie, 4)
                ' A serial counts as an emulator on any of these: the six-character key match, the
                ' exact literal, "EMULADOR" in any case, or containing "EMULAD". Other serials
                ' leave EmuladorAtivo as it was instead of setting it False.
                If nSerie = "EP0001" Or ConfiguracaoSistema.DadosEmissor.EmissorNumeroSerie = "EP081300000000000001" Or UCase(ConfiguracaoSistema.DadosEmissor.EmissorNumeroSerie) = "EMULADOR" Or InStr(UCase(ConfiguracaoSistema.DadosEmissor.EmissorNumeroSerie), "EMULAD") > 0 Then
                    ConfiguracaoSistema.DadosEmissor.EmuladorAtivo = True
                    ' GravaArquivoEmulador returns the encrypted text it wrote, so both branches
                    ' leave ciphertext in dataEmulador, which is decrypted below.
                    If System.IO.File.Exists(Application.StartupPath & "\" & "temp.txt") = False Then
                        dataEmulador = GravaArquivoEmulador()
                    Else
                        'LE ARQUIVO BAIXADO COM A DATA DO EMULADOR,LOJA E USUARIO QUE PODERA USAR O MESMO
                        Using objReader As New System.IO.StreamReader(Application.StartupPath & "\" & "temp.txt")
                            dataEmulador = objReader.ReadToEnd()
                        End Using
                    End If
                    If dataEmulador <> "" Then
                        ' The decrypted layout is "date|caixa|loja", as assembled in
                        ' GravaArquivoEmulador.
                        dataEmulador = utilitarios.XmlCriptografarDados(dataEmulador, False)
                        Dim arrValores() As String = Split(dataEmulador, "|") 'Cria array para armazemar os valores do XML
                        'ARMAZENA SOMENTE OS VALORES RETORNADOS EM CADA POSICAO DO ARRAY
                        If arrValores.Length > 1 Then
                            dataEmulador = arrValores(0)
                            usuarioEmulador = arrValores(1)
                            If IsDate(dataEmulador) = True Then
                                ' An expired date triggers one fresh fetch. If the server's date
                                ' is still in the past, the check fails.
                                If CDate(dataEmulador) < Date.Now.Date Then
                                    'SE PASSOU DATA VENCIMENTO EMULADOR PROCURA NOVA DATA
                                    dataEmulador = GravaArquivoEmulador()
                                    dataEmulador = utilitarios.XmlCriptografarDados(dataEmulador, False)
                                    arrValores = Split(dataEmulador, "|") 'Cria array para armazemar os valores do XML
                                    dataEmulador = arrValores(0)
                                    usuarioEmulador = arrValores(1)
                                    If CDate(dataEmulador) < Date.Now.Date Then
                                        Throw New Exception("Data do EMULADOR vencida,solicite a central de suporte a sua renovação,operação cancelada!")
                                    Else
                                        ' The terminal is compared as text, but the store is
                                        ' compared through CDbl, so "007" and "7" match.
                                        If usuarioEmulador <> MdlLicenca.NumeroCaixa Then Throw New Exception("Emulador não esta habilitado nesse pc,operação cancelada!")
                                        If CDbl(MdlLicenca.Idloja) <> CDbl(arrValores(2)) Then Throw New Exception("Loja inválida para este emulador,operação cancelada!")
                                    End If
                                Else
                                    If usuarioEmulador <> MdlLicenca.NumeroCaixa Then Throw New Exception("Emulador não esta habilitado nesse pc,operação cancelada!")
                                    If CDbl(MdlLicenca.Idloja) <> CDbl(arrValores(2)) Then Throw New Exception("Loja inválida para este emulador,operação cancelada!")
                                End If
                            Else
                                Throw New Exception("Não foi possível verificar a data do emulador,operação cancelada!")
                            End If
                        Else
                            Throw New Exception("Não foi possível verificar a data do emulador,operação cancelada!")
                        End If
                        ' Keeps the expiry date that was checked, whether it came from the cache
                        ' or from a fresh fetch.
                        If IsDate(dataEmulador) = True Then ConfiguracaoSistema.DadosEmissor.DataVencimentoEmulador = CDate(dataEmulador)
                    Else
                        Throw New Exception("Não foi possível verificar a data do emulador,operação cancelada!")
                    End If
                End If
            End If
        Catch ex As Exception
            ' Callers receive a plain Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the cache first, so if the server call fails no file is left and the next check
    ''' calls the server again. It returns the ciphertext, not the plain text.
    ''' </summary>
    Public Function GravaArquivoEmulador() As String
        Try
            Dim retornoXmlData As String = "", numeroCaixa As String = ""
            If System.IO.File.Exists(Application.StartupPath & "\" & "temp.txt") Then System.IO.File.Delete(Application.StartupPath & "\" & "temp.txt")
            retornoXmlData = utilitarios.AcionaPaginaTrataRetornoXml("http://servidor-licencas.example/funcoes/classe/funcoes.php?codigoEmpresa=" & MdlLicenca.Idloja & "&numeroPc=" & MdlLicenca.NumeroCaixa & "&metodoOperacao=OBTER_DATA_EMULADOR")
            ' When the response has no funcoes node, the lookup returns Nothing, which IsDate
            ' rejects.
            If IsDate(retornoXmlData) = False Then Throw New Exception("Data retornada inválida,operação cancelada!")
            retornoXmlData = retornoXmlData & "|" & MdlLicenca.NumeroCaixa & "|" & MdlLicenca.Idloja
            retornoXmlData = utilitarios.XmlCriptografarDados(retornoXmlData, True)
            ' Overwrites any earlier content.
            Dim objWriter As New System.IO.StreamWriter(Application.StartupPath & "\" & "temp.txt")
            objWriter.Write(retornoXmlData)
            objWriter.Close()
            Return retornoXmlData
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' If the file is absent, returns True and leaves all flags unchanged. Section and key names
    ''' are stored encrypted, so they are encrypted before lookup and the values are decrypted
    ''' after.
    ''' </summary>
    Public Function LerArquivoLicencaNet() As Boolean
        Try
            If System.IO.File.Exists(Application.StartupPath & "\" & "gwLincecaNet.gws") = True Then
                Dim modeloSat As String = utilitarios.XmlCriptografarDados(LeArquivoINI("gwLincecaNet.gws", utilitarios.XmlCriptografarDados("Licenca", True), utilitarios.XmlCriptografarDados("sat", True), ""), False)
                Dim modoGerencial As String = utilitarios.XmlCriptografarDados(LeArquivoINI("gwLincecaNet.gws", utilitarios.XmlCriptografarDados("Licenca", True), utilitarios.XmlCriptografarDados("gerencial", True), ""), False)
                ' ContingenciaSat ends up False in both branches. Only EmissaoModelo2 depends on
                ' sat.
                If modeloSat = "1" Then
                    ConfiguracaoSistema.DadosEmissor.EmissaoModelo2 = True
                    ConfiguracaoSistema.DadosEmissor.ContingenciaSat = False
                Else
                    ConfiguracaoSistema.DadosEmissor.ContingenciaSat = False
                    ConfiguracaoSistema.DadosEmissor.EmissaoModelo2 = False
                End If
                ' Gerencial accepts "1" or "SIM" and wins over sat, turning modelo 2 off even when
                ' sat was "1".
                If modoGerencial = "1" Or modoGerencial = "SIM" Then
                    ConfiguracaoSistema.DadosEmissor.ContingenciaSat = False
                    ConfiguracaoSistema.DadosEmissor.EmissaoModelo2 = False
                    ConfiguracaoSistema.DadosEmissor.ModoGerencial = True
                Else
                    ConfiguracaoSistema.DadosEmissor.ModoGerencial = False
                End If
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reads the client's license XML for CodUserSistema and uses only the first licenca node. If
    ''' there is no node or sat is empty, any existing file is kept unchanged.
    ''' </summary>
    Public Function GeraArquivoLicenca() As Boolean
        Try
            Dim clientes As System.Xml.XmlDocument = New System.Xml.XmlDocument
            clientes.XmlResolver = Nothing
            clientes.Load("http://servidor-licencas.example/funcoes/consultacliente.php?codigouser=" & MdlLicenca.CodUserSistema & "&opcaoentrada=DADOS DO CLIENTE")
            Dim nodelist As System.Xml.XmlNodeList = clientes.DocumentElement.SelectNodes("/geral/cliente/licenca")
            Dim sat As String = "", modoGerencial As String = ""
            For Each node As System.Xml.XmlNode In nodelist
                ' If a child element is absent, SelectSingleNode yields Nothing, and reading
                ' InnerText throws. That error is rethrown with its message.
                sat = node.SelectSingleNode("sat_contingencia").InnerText
                modoGerencial = node.SelectSingleNode("modo_gerencial").InnerText
                Exit For
            Next
            If sat <> "" Then
                If System.IO.File.Exists(Application.StartupPath & "\" & "gwLincecaNet.gws") Then System.IO.File.Delete(Application.StartupPath & "\" & "gwLincecaNet.gws")
                ' Win32 INI write. Both entries are rewritten after the delete, and gerencial is
                ' written even when it is empty.
                Call WritePrivateProfileString(utilitarios.XmlCriptografarDados("Licenca", True), utilitarios.XmlCriptografarDados("sat", True), utilitarios.XmlCriptografarDados(sat, True), Application.StartupPath & "\" & "gwLincecaNet.gws")
                Call WritePrivateProfileString(utilitarios.XmlCriptografarDados("Licenca", True), utilitarios.XmlCriptografarDados("gerencial", True), utilitarios.XmlCriptografarDados(modoGerencial, True), Application.StartupPath & "\" & "gwLincecaNet.gws")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
''' <summary>
''' Holds a group and subgroup pair. Both are Nothing until set.
''' </summary>
Public Class cls_observacao
    Public Property SubGrupo() As String
        Get
            Return _subGrupo
        End Get
        Set(ByVal Value As String)
            _subGrupo = Value
        End Set
    End Property
    Dim _subGrupo As String
    Public Property Grupo() As String
        Get
            Return _grupo
        End Get
        Set(ByVal Value As String)
            _grupo = Value
        End Set
    End Property
    Dim _grupo As String
End Class
Public Class cls_utilitarios
    Public FechaConta As New cls_utilitarios_fecha_conta
    Public Arquivo As New cls_utilitarios_arquivo
    Public Consulta As New cls_utilitarios_consulta
    ''' <summary>
    ''' Loads XML from the given URL and returns the resp text of the first /geral/funcoes node.
    ''' With no such node, the loop never returns and the function yields Nothing.
    ''' </summary>
    Public Function AcionaPaginaTrataRetornoXml(ByVal camihoProvedor As String) As String
        Try
            Dim documento As System.Xml.XmlDocument = New System.Xml.XmlDocument
            documento.XmlResolver = Nothing
            documento.Load(camihoProvedor)
            Dim nodelist As System.Xml.XmlNodeList = documento.DocumentElement.SelectNodes("/geral/funcoes")
            Dim resp As String = "", descricao As String = "", msgRetornoServidor As String = ""
            For Each node As System.Xml.XmlNode In nodelist
                Return node.SelectSingleNode("resp").InnerText
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' opcao 1 encrypts and 0 decrypts, on the server at ServidorBancoGw:PortaWamp. Like the lookup
    ''' above, it returns Nothing when the reply has no funcoes node.
    ''' </summary>
    Public Function XmlCriptografarDados(ByVal dadosCriptografar As String, ByVal criptograrArquivo As Boolean) As String
        Try
            Dim documento As System.Xml.XmlDocument = New System.Xml.XmlDocument
            documento.XmlResolver = Nothing
            documento.Load("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/criptografia.php?opcao=" & IIf(criptograrArquivo = True, "1", "0") & "&dados=" & dadosCriptografar)
            Dim nodelist As System.Xml.XmlNodeList = documento.DocumentElement.SelectNodes("/geral/funcoes")
            Dim resp As String = "", descricao As String = "", msgRetornoServidor As String = ""
            For Each node As System.Xml.XmlNode In nodelist
                Return node.SelectSingleNode("resp").InnerText
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Re-parents the shared progress form into the caller's form and centres it horizontally, with
    ''' its top at half height. For an 800x600 caller and a 300-wide bar, the position is (400-150,
    ''' 300) = (250, 300). Errors return False here, while the other two progress methods throw.
    ''' </summary>
    Public Function BarraProgressoInicia(ByVal formChamada As System.Windows.Forms.Form) As Boolean
        Try
            Call SetParent(formBarraProgresso.Handle, formChamada.Handle)
            formBarraProgresso.Location = New Point((formChamada.Width / 2) - (formBarraProgresso.Width / 2), formChamada.Height / 2)
            formBarraProgresso.Show()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function BarraProgressoEditaValor(ByVal ValorMaximoBarra As Integer, ByVal ValorAtual As Integer, ByVal TextoBarra As String) As Boolean
        Try
            formBarraProgresso.prgBarraProgresso.Properties.Maximum = ValorMaximoBarra
            formBarraProgresso.prgBarraProgresso.EditValue = ValorAtual
            formBarraProgresso.lblTexto.Text = TextoBarra
            ' Lets the form repaint while a long loop keeps the UI thread busy.
            My.Application.DoEvents()
            Return True
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    Public Function BarraProgressoFecha() As Boolean
        Try
            ' Hides rather than disposes, so the next BarraProgressoInicia can show the same form
            ' again.
            formBarraProgresso.Hide()
            My.Application.DoEvents()
            Return True
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Pings a public host. Any exception, such as having no network, is reported as False.
    ''' </summary>
    Public Function ChecagemInternet() As Boolean
        Try
            Return My.Computer.Network.Ping("www.google.com")
        Catch
            Return False
        End Try
    End Function
End Class
