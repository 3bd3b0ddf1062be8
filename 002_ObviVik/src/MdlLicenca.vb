Option Explicit On

Imports MySql.Data.MySqlClient
Imports System.Net.NetworkInformation
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Module MdlLicenca
    ''' <summary>
    ''' Passed as the Action argument of EncryptString; any other value makes it skip both branches
    ''' and return TmpStr still unassigned.
    ''' </summary>
    Public Const ENCRYPT = 1
    Public Const DECRYPT = 2
    ' Alfanumérico de 50 caracteres: Nome Empresa
    Public NomeEmpresa As String
    Public UrlPadrao As String
    Public CodUserSistema As String
    Public SenhaUserSistema As String
    ' Variavel identificar o IDLOJA /Codigo
    Public Idloja As String
    ' Variavel identificar o pc da loja
    Public NumeroCaixa As String
    Public NomeFantasia As String
    Public RazaoSocial As String
    ' variavel padrao pagina fundo cor
    Public PadraoCorForm As String
    ' variavel padrao pagina pedido
    ' variavel padrao id da loja 
    Public IdLojaPedido As String
    ' variavel padrao nome da loja 
    Public NomeLojaPedido As String
    ' variavel dados endereço empresa
    Public EnderecoEmpresa As String
    Public NumeroEmpresa As String
    Public BairroEmpresa As String
    Public CidadeEmpresa As String
    Public EstadoEmpresa As String
    Public UfEmpresa As String
    ' variavel para identificacao do pc
    Public Identificacao1 As String
    Public Identificacao2 As String
    ' variavel padrao para abarir a tela de procura de ruas
    Public FormSolitadoProcuraRuas As String
    ' variavel para abrir a tel de procura produto
    Public FormSolitadoProcuraProdutos As String
    ' texto para digitar a procura de produtos 
    Public TextoProcuraProdutos As String

    ' variavel para selecionar a loja que vai atender
    Public IdLojaVaiAtender As String
    Public FantasiaLojaVaiAtende As String
    ' variavel de observacao de produto
    Public StrObsProdutoLancamento As String
    ' variavel de fornulario padraco solicitada
    Public FormularioSolicitadoPadrao As String
    Public MotivoRetornoRequisicao As String
    '--------------------------------------------------------
    ' Inserido para identificar o vencimento do software 
    Public VencimentoSoftware As String

    ''' <summary>
    ''' Like most module flags below, this holds the raw text read from the license file; only some
    ''' flags are normalized to "1"/"0" in CarregaVariaveisEmpresa.
    ''' </summary>
    Public ModuloCentralDeliveryLicenca As String

    Public ModuloAssistencia As String
    Public ModuloReserva As String
    Public ModuloEventos As String
    Public ModuloOrcamento As String
    Public ModuloCartao As String
    Public ModuloMesaLicencao As String
    Public ModuloBalcaoLicenca As String
    Public ModuloDeliveryLicenca As String
    ''' <summary>
    ''' Raw text from the "modtablet" key; VerificacaoLicencaPerifericos writes it to the database
    ''' as the tablet quantity only when it is numeric.
    ''' </summary>
    Public ModuloTalet As String
    Public ModuloEcommerce As String
    Public ModuloBackOffice As String
    Public ModuloBackLight As String
    Public ModuloGerenciador As String
    Public DataOperacaoSistema As String
    Public CepEmpresa As String
    Public ComplementoEmpresa As String
    Public ReferenciaEmpresa As String
    Public ContatoEmpresa As String
    Public TelefoneEmpresa As String
    Public CelularEmpresa As String
    Public EmailFinanceiro As String
    Public EmailAdministrativo As String
    Public SiteEmpresa As String
    Public IeEmpresa As String
    Public CnpjEmpresa As String
    Public LatLongEmpresa As String
    Public ImEmpresa As String
    Public LatitudeEmpresa As String
    Public LogitudeEmpresa As String
    Public CargoEmpresa As String
    Public RamoEmpresa As String
    Public DiaVencimentoEmpresa As String
    Public QtdLicencaEmpresa As String
    Public LetrasEmpresa As String
    Public DistanciaEmpresa As String
    Public DddFixoEmpresa As String
    Public DddCelularEmpresa As String
    Public CodigoPortalEmpresa As String
    ''' <summary>
    ''' Whole days from today to the expiry date, set by VerificacaoValidadeSoftware; negative once
    ''' the expiry date has passed.
    ''' </summary>
    Public DiasVencimentoSoftware As Double
    ''' <summary>
    ''' This and SenhaMasterSistema always receive the same four-character value from
    ''' ObtemSenhaMasterSistema.
    ''' </summary>
    Public CodigoMasterSistema As String
    Public SenhaMasterSistema As String
    Public IntegracaoSistemaGw As String
    Public ModuloCartaoLancamento As String
    Public ModuloMesaLancamento As String
    Public ModuloTerminalDeliveryLancamento As String
    Public ModuloBilheteiro As String
    Public TelaMesaCartaoTeclado As Boolean
    ''' <summary>
    ''' Shared by every method here; each one creates a fresh instance before reading or writing
    ''' license data, so none relies on an instance left by an earlier call.
    ''' </summary>
    Dim FuncoesGeraisLicensa As GwLocation.funcoesgeraisdll
    '----- Função para encriptação ------'
    Public Function EncryptString(ByVal UserKey As String, ByVal Text As String, ByVal Action As Single) As String
        ' On any runtime error control jumps to Trata_Erro, which logs the error, and the function
        ' returns without a value.
        On Error GoTo Trata_Erro
        Dim KeyLen As Integer, KeyPos As Integer, OffSet As Integer
        Dim TmpStr As String, i As Integer, TmpKey() As Object
        Dim TmpByte() As Integer

        ' Both arrays are 1-based to match Mid, so element 0 of TmpKey and TmpByte stays unused.
        KeyLen = Len(UserKey)
        ReDim TmpKey(KeyLen)

        For i = 1 To KeyLen
            TmpKey(i) = Asc(Mid(UserKey, i, 1))
        Next i

        ReDim TmpByte(Len(Text))

        For i = 1 To Len(Text)
            TmpByte(i) = Asc(Mid(Text, i, 1))
        Next i

        ' Each character code is shifted by the current key character code. Example: text code 200
        ' plus key code 100 gives 300, which is above 255 and becomes 45.
        If Action = ENCRYPT Then

            For i = 1 To Len(Text)
                'Verifica posição do caracter
                KeyPos = IIf(KeyPos + 1 >= KeyLen, 1, KeyPos + 1)
                'Verifica e Retorna se o valor está entre 0 e 255
                OffSet = TmpByte(i) + TmpKey(KeyPos)
                If OffSet > 255 Then OffSet = OffSet - 255
                'Retorna o valor do elemento encriptado
                TmpStr = TmpStr & Chr(OffSet)
            Next i

        ElseIf Action = DECRYPT Then

            ' Decryption walks the key positions in the same cycle as encryption, so both
            ' directions pair each character with the same key character.
            For i = 1 To Len(Text)
                'Verifica posição do caracter
                KeyPos = IIf(KeyPos + 1 >= KeyLen, 1, KeyPos + 1)
                'Verifica e Retorna se o valor está entre 0 e 255
                OffSet = TmpByte(i) - TmpKey(KeyPos)
                ' Undoes the encryption wrap. Example: 45 minus key code 100 gives -55, and adding
                ' 255 gives 200 again.
                If OffSet < 0 Then OffSet = OffSet + 255
                'Retorna o valor do elemento encriptado
                TmpStr = TmpStr & Chr(OffSet)
            Next i

        End If

        EncryptString = TmpStr
        Exit Function
Trata_Erro:
        GravaErroGeral(Err.Number, Err.Description)
    End Function
    ' Rotian para obtero senha master atualivel 
    Public Sub ObtemSenhaMasterSistema()
        Dim strDataAtual As String
        Dim dataAtual As Date
        Dim dblSenha As Double
        Try
            dataAtual = Date.Now.Date
            ' The date is formatted as two-digit day, month and year; removing the slashes leaves
            ' six digits.
            strDataAtual = dataAtual.ToString("dd/MM/yy")
            strDataAtual = Replace(strDataAtual, "/", "")
            ' CDbl drops a leading zero of the day. Example: digits 123456 give 123456, times 3
            ' gives 370368, and the first four characters "3703" become the code. The smallest
            ' possible product has five digits, so four characters are always available.
            dblSenha = CDbl(strDataAtual)
            dblSenha = dblSenha * 3
            strDataAtual = CStr(dblSenha)
            strDataAtual = Mid(strDataAtual, 1, 4)
            CodigoMasterSistema = strDataAtual
            SenhaMasterSistema = strDataAtual
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub
    ' essa rotina grava no arquivo alterar licença do tablet a quantidade de licença que vc contratou
    Private Sub GravaLicencaTablet()
        Try
            ' RealizaConecaoMysql is expected to leave its result in the shared RsTabela reader,
            ' which is tested before the write and closed last.
            Sql = "select * from gw_android_lic where tipo='COMANDA'"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows Then
                ' Appending "" turns a Nothing value into an empty string before escaping. The
                ' update does not touch idloja, so an existing row keeps its original store id.
                Sql = "update gw_android_lic set numero_caixa='" & MySqlHelper.EscapeString(NumeroCaixa & "") & "',qtd='" & _
                    MySqlHelper.EscapeString(ModuloTalet & "") & "',datahora='" & ObterDataHoraPadraoMysql() & "',vencimento='" & FormataDataMysql(VencimentoSoftware) & "' where tipo='" & "COMANDA" & "'"
                ' The write goes through the second connection, RsTabela2, because RsTabela is
                ' still open from the select above.
                RealizaConecaoMysql2(Sql)
                RsTabela2.Close()
            Else
                Sql = "insert into gw_android_lic (idloja,numero_caixa,qtd,datahora,vencimento,tipo) " & _
                "values ('" & MySqlHelper.EscapeString(Idloja & "") & "','" & MySqlHelper.EscapeString(NumeroCaixa & "") & "','" & MySqlHelper.EscapeString(ModuloTalet & "") & "','" & ObterDataHoraPadraoMysql() & "','" & FormataDataMysql(VencimentoSoftware) & "','" & "COMANDA" & "')"
                RealizaConecaoMysql2(Sql)
                RsTabela2.Close()
            End If
            RsTabela.Close()
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub
    ' essa rotina grava no arquivo alterar licença do tablet impressão a quantidade de licença que vc contratou
    Private Sub GravaLicencaTabletGerenciadorImpressao()
        Try
            Sql = "select * from gw_android_lic where tipo='GERENCIADOR'"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows Then
                Sql = "update gw_android_lic set numero_caixa='" & MySqlHelper.EscapeString(NumeroCaixa & "") & "',qtd='" & _
                    MySqlHelper.EscapeString(ModuloGerenciador & "") & "',datahora='" & ObterDataHoraPadraoMysql() & "',vencimento='" & FormataDataMysql(VencimentoSoftware) & "' where tipo='" & "GERENCIADOR" & "'"
                RealizaConecaoMysql2(Sql)
                RsTabela2.Close()
            Else
                Sql = "insert into gw_android_lic (idloja,numero_caixa,qtd,datahora,vencimento,tipo) " & _
                "values ('" & MySqlHelper.EscapeString(Idloja & "") & "','" & MySqlHelper.EscapeString(NumeroCaixa & "") & "','" & MySqlHelper.EscapeString(ModuloGerenciador & "") & "','" & ObterDataHoraPadraoMysql() & "','" & FormataDataMysql(VencimentoSoftware) & "','" & "GERENCIADOR" & "')"
                RealizaConecaoMysql2(Sql)
                RsTabela2.Close()
            End If
            RsTabela.Close()
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes each peripheral license count only when its value from the license file is numeric.
    ''' Example: "3" is written, while "SIM" or an empty string is skipped. This depends on
    ''' CarregaVariaveisEmpresa having run first.
    ''' </summary>
    Public Function VerificacaoLicencaPerifericos()
        Try

            If IsNumeric(ModuloTalet) = True Then
                GravaLicencaTablet()
            End If
            If IsNumeric(ModuloGerenciador) = True Then
                GravaLicencaTabletGerenciadorImpressao()
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Function
    ' Rotina para Verificar a identificação da empres
    Public Function VerificacaoIdentificacaoSoftware()
        Dim LtIdentificacao As String
        Dim dadosIdentificacao1 As String
        Dim dadosIdentificacao2 As String
        Dim contador As Integer
        Dim pcFisico As String
        Dim pcEncontrado() As String
        Try

            Dim clsid As New Guid("2FA7365D-A87B-4E50-B24A-B059CFCCECFA")
            FuncoesGeraisLicensa = New GwLocation.funcoesgeraisdll
            ' Both values come from the license file through the external funcoesgeraisdll
            ' component.
            dadosIdentificacao1 = FuncoesGeraisLicensa.ObtemDadosEmpresa("identificacao1")
            dadosIdentificacao2 = FuncoesGeraisLicensa.ObtemDadosEmpresa("identificacao2")
            ReDim pcEncontrado(0)
            contador = 0
            pcFisico = ""
            ' Collects every adapter address. pcFisico keeps only the first one that equals
            ' identificacao2 once dashes are removed, because GetPhysicalAddress formats as plain
            ' hex while the stored value may contain dashes.
            For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces
                ReDim Preserve pcEncontrado(contador)
                pcEncontrado(contador) = String.Format("{0}", nic.GetPhysicalAddress)
                If pcFisico = "" Then
                    If Replace(dadosIdentificacao2, "-", "") = Replace(pcEncontrado(contador), "-", "") Then
                        pcFisico = String.Format("{0}", nic.GetPhysicalAddress)
                    End If
                End If
                contador = contador + 1
            Next
            LtIdentificacao = ("")

            ' An empty identificacao1 means no identification is registered, and the check passes
            ' without comparing. If nothing matched, pcFisico stays "" and the comparison fails
            ' unless identificacao2 is also empty.
            If dadosIdentificacao1 <> LtIdentificacao Then
                If Replace(dadosIdentificacao2, "-", "") <> Replace(pcFisico, "-", "") Then
                    MsgBox("Foi identificado alteração no registro do sistema segue o retorno" & vbNewLine _
                                            & "IDENTIFICAÇÃO DE LICENÇA DIFERENTE DA REGISTRADA" & vbNewLine _
                                              & "Acione o suporte técnico o sistema será finalizado", vbCritical, "Gw")
                    End
                Else
                    Return "OK"
                End If
            Else
                Return "OK"
            End If

        Catch ex As Exception
            ' After an exception the function returns Nothing, not "OK", so a caller testing for
            ' "OK" sees a failure.
            GravaErroGeral(ex.Message, ex.Message)
        End Try


    End Function
    ''' <summary>
    ''' Checks the license expiry date. When fewer than 5 days remain, it renews online through
    ''' ValidacaoPcEmpresa and ends the process if the renewed date has already passed.
    ''' </summary>
    Public Function VerificacaoValidadeSoftware()
        Dim VencimentoAtual As String
        Dim VencimentoDeuMaquina As Date
        Try
            Dim clsid As New Guid("2FA7365D-A87B-4E50-B24A-B059CFCCECFA")
            FuncoesGeraisLicensa = New GwLocation.funcoesgeraisdll
            VencimentoAtual = FuncoesGeraisLicensa.ObtemDadosEmpresa("vencimento")

            ' The file value is only checked here for being a date. The day count below uses the
            ' module variable VencimentoSoftware, so CarregaVariaveisEmpresa must run first or the
            ' conversion throws and is caught below.
            If Not IsDate(VencimentoAtual) Then
                MsgBox("Foi identificado alteração no registro do sistema segue o retorno" & vbNewLine _
                & "DATA DE VENCIMENTO INVÁLIDA" & vbNewLine _
                & "Acione o suporte técnico o sistema será finalizado", vbCritical, "Gw")
                End
                Exit Function
            End If
            VencimentoDeuMaquina = VencimentoSoftware
            Dim DataAtual As Date = Date.Now
            Dim DataAtualTeste As Date = DataAtual.Date
            Dim DataVencimentoSoftware As New Date(VencimentoDeuMaquina.Year, VencimentoDeuMaquina.Month, VencimentoDeuMaquina.Day)
            Dim DataDiaHoje As New Date(Date.Now.Year, Date.Now.Month, Date.Now.Day)
            ' Both dates carry no time part, so the result is whole calendar days. Example: expiry
            ' on the 20th and today the 17th gives 3, which triggers the online renewal.
            Dim intervalo As TimeSpan = (DataVencimentoSoftware.Subtract(DataDiaHoje))
            DiasVencimentoSoftware = intervalo.Days
            'validação da empresa para saber que ela está liberada para uso
            If DiasVencimentoSoftware < 5 Then
                ' ValidacaoPcEmpresa may rewrite "vencimento" in the license file, so the value is
                ' read again afterwards.
                ValidacaoPcEmpresa()
                VencimentoAtual = FuncoesGeraisLicensa.ObtemDadosEmpresa("vencimento")
                If Not IsDate(VencimentoAtual) Then
                    MsgBox("Foi identificado alteração no registro do sistema segue o retorno" & vbNewLine _
                     & "DATA DE VENCIMENTO INVÁLIDA" & vbNewLine _
                     & "Acione o suporte técnico o sistema será finalizado", vbCritical, "Gw")
                    End
                    Exit Function
                End If
                'valido se a data depois da integração continua sendo a mesma
                If IsDate(VencimentoSoftware) = True Then
                    VencimentoDeuMaquina = CDate(VencimentoAtual)
                    Dim DataAtualNovo As Date = Date.Now
                    DataAtualTeste = DataAtualNovo.Date
                    ' The new day count uses the date re-read from the file. Only a date before
                    ' today, a count below 0, ends the program; the days from 0 to 4 pass.
                    intervalo = (VencimentoDeuMaquina.Subtract(DataAtualTeste))
                    DiasVencimentoSoftware = intervalo.Days
                    If DiasVencimentoSoftware < 0 Then
                        MsgBox("Foi identificado alteração no registro do sistema segue o retorno" & vbNewLine _
                                                        & "SISTEMA EXPIRADO, ACIONE O SUPORTE" & vbNewLine _
                                              & "Acione o suporte técnico o sistema será finalizado", vbCritical, "Gw")
                        End
                        Exit Function
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Sends this machine's license data to the license server, stores the returned expiry date in
    ''' the license file on success, and otherwise ends the process when the reply holds no date or
    ''' a past one.
    ''' </summary>
    Public Function ValidacaoPcEmpresa()
        Dim codLojaValidacao As Object
        Dim codPcValidacao As Object
        Dim pcFisico As String
        Dim pcEncontrado() As String
        Dim contador As Integer
        Dim macAddress As String
        Dim VersaoSistema As String
        Dim consultaDadosRetorno As String
        Dim dadosWeb As String
        Try
            codLojaValidacao = CodUserSistema
            codPcValidacao = NumeroCaixa
            Dim CurrentVersion As FileVersionInfo = _
                      FileVersionInfo.GetVersionInfo( _
                        Reflection.Assembly.GetExecutingAssembly().Location)

            ' Only the major and minor parts of the executable's file version are sent, for
            ' example "2.5".
            VersaoSistema = CurrentVersion.FileMajorPart & "." & CurrentVersion.FileMinorPart

            Dim idSoftware As New Guid("2FA7365D-A87B-4E50-B24A-B059CFCCECFA")
            FuncoesGeraisLicensa = New GwLocation.funcoesgeraisdll
            consultaDadosRetorno = FuncoesGeraisLicensa.ObtemDadosEmpresa("identificacao2")
            ReDim pcEncontrado(0)
            contador = 0
            pcFisico = ""
            ' Same adapter search as VerificacaoIdentificacaoSoftware: the first adapter whose
            ' address matches identificacao2, ignoring dashes, is kept.
            For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces
                ReDim Preserve pcEncontrado(contador)
                pcEncontrado(contador) = String.Format("{0}", nic.GetPhysicalAddress)
                If pcFisico = "" Then
                    If Replace(consultaDadosRetorno, "-", "") = Replace(pcEncontrado(contador), "-", "") Then
                        pcFisico = String.Format("{0}", nic.GetPhysicalAddress)
                    End If
                End If
                contador = contador + 1
            Next
            macAddress = ("")
            ' Splits the 12 hex digits into dash-separated pairs, for example 001A2B3C4D5E becomes
            ' 00-1A-2B-3C-4D-5E. If no adapter matched, the result is five dashes alone.
            macAddress = Mid(pcFisico, 1, 2) & "-" & _
                                  Mid(pcFisico, 3, 2) & "-" & _
                                  Mid(pcFisico, 5, 2) & "-" & _
                                  Mid(pcFisico, 7, 2) & "-" & _
                                  Mid(pcFisico, 9, 2) & "-" & _
                                  Mid(pcFisico, 11, 2)
            macAddress = UCase(macAddress)


            ' The same formatted address is sent as both identification values, together with the
            ' user code, the machine number and the version.
            consultaDadosRetorno = AcionaPaginaPhp("AUTENTICA LICENCA", "http://licencas.example/funcoes/consultacliente.php?opcaoentrada=AUTENTICA CLIENTE&codigouser=" & CodUserSistema & "&pcmaquina=" & codPcValidacao & "&identificacao1=" & macAddress & "&identificacao2=" & macAddress & "&versaosistema=" & VersaoSistema)
            ' The reply is positional: two status characters, then a 10-character date. Example:
            ' "OK" followed by a date sets VencimentoSoftware to that date and writes it to the
            ' license file.
            dadosWeb = Mid(consultaDadosRetorno, 1, 2)
            ' Assigned before the status test so the non-OK branch can show the returned text or
            ' check its date.
            VencimentoSoftware = Mid(consultaDadosRetorno, 3, 10)
            If dadosWeb = "OK" Then
                VencimentoSoftware = Mid(consultaDadosRetorno, 3, 10)
                If IsDate(VencimentoSoftware) = True Then
                    consultaDadosRetorno = FuncoesGeraisLicensa.GravarDadosArquivoLic("vencimento", VencimentoSoftware)
                End If

            Else
                'valido se a data que esta vindo da retaguarda é menor que hoje
                ' se for dai eu finalizo o sistema e informo que foi violado
                If Not IsDate(VencimentoSoftware) Then
                    MsgBox("Foi identificado alteração no registro do sistema segue o retorno" & vbNewLine _
                        & VencimentoSoftware & vbNewLine _
                        & "Acione o suporte técnico o sistema será finalizado", vbCritical, "Gw")
                    End
                End If
                ' A non-OK reply whose date is today or later lets the program continue without
                ' updating the license file.
                If CDate(VencimentoSoftware) < Date.Now.Date Then
                    MsgBox("Foi identificado alteração no registro do sistema segue o retorno" & vbNewLine _
                              & VencimentoSoftware & vbNewLine _
                              & "Acione o suporte técnico o sistema será finalizado", vbCritical, "Gw")
                    End
                End If
            End If

        Catch ex As Exception
            ' Network or parsing failures land here and are only logged, so the program continues
            ' with the expiry date it had before.
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Function
    Public Function ValidacaoPcEmpresa(ByVal CodigoEmpresa As String, ByVal PcEmpresa As String, ByVal VersaoSistema As String)
        On Error GoTo Erro
        Exit Function
Erro:
        GravaErroGeral(Err.Number, Err.Description)
    End Function
    ' Validação para saber se o usuario loga em varias empresas
    Public Function MultEmpresaSistema()
        Dim RetornoConsulta As String
        Try
            Dim clsid As New Guid("2FA7365D-A87B-4E50-B24A-B059CFCCECFA")
            FuncoesGeraisLicensa = New GwLocation.funcoesgeraisdll
            RetornoConsulta = FuncoesGeraisLicensa.GravaEmpresasAtende()
            If RetornoConsulta = "OK" Then
                MultEmpresaSistema = "OK"
            Else
                MultEmpresaSistema = RetornoConsulta
            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Guards against the system clock being set back. It compares today with the last operation
    ''' date stored in the license file, asks the operator to confirm after a gap of days, and then
    ''' stores today.
    ''' </summary>
    Public Function ValidaDataAtual()
        Dim dataOperacao As String
        Dim VencimentoDeuMaquina As Date
        Dim vencimentoSoft As Date
        Try

            Dim clsid As New Guid("2FA7365D-A87B-4E50-B24A-B059CFCCECFA")
            FuncoesGeraisLicensa = New GwLocation.funcoesgeraisdll
            dataOperacao = FuncoesGeraisLicensa.ObtemDadosEmpresa("dataoperacao")
            If Not IsDate(dataOperacao) Then
                MsgBox("Foi identificado alteração no registro do sistema segue o retorno" & vbNewLine _
                & "DATA DE OPERAÇÃO DO SISTEMA INVÁLIDA" & vbNewLine _
                & "Acione o suporte técnico o sistema será finalizado", vbCritical, "Gw")
                End
                Exit Function
            End If
            VencimentoDeuMaquina = CDate(dataOperacao)
            ' A stored date later than today means the clock is behind the last recorded use, so
            ' the process is ended.
            If VencimentoDeuMaquina.Date > Date.Now.Date Then
                MsgBox("Foi identificado alteração no registro do sistema segue o retorno" & vbNewLine _
                & "DATA DE OPERAÇÃO DO SISTEMA SUPERIOR A DATA ATUAL" & vbNewLine _
                & "Acione o suporte técnico o sistema será finalizado", vbCritical, "Gw")
                End
                Exit Function
            End If
            vencimentoSoft = New Date(VencimentoDeuMaquina.Year, VencimentoDeuMaquina.Month, VencimentoDeuMaquina.Day)
            Dim DataDiaHoje As New Date(Date.Now.Year, Date.Now.Month, Date.Now.Day)
            ' Whole days since the last recorded operation. Example: stored three days ago gives 3
            ' and a Yes/No prompt; the same day gives 0 and no prompt.
            Dim intervalo As TimeSpan = (DataDiaHoje.Subtract(vencimentoSoft))
            Dim dias As Double = intervalo.Days
            If dias > 0 Then
                If MsgBox("Sr(a) operador(a)," & vbNewLine _
                    & "Foi identificado que o ja se passaram " & dias & " dia(s) sem que o sistema tenha sido aberto você confirma a data atual?" & vbNewLine _
                    & "Data do windows: " & Date.Now, vbQuestion + vbYesNo, "Gw") = vbNo Then
                    MsgBox("O sistema sera finalizado!", vbCritical, "Gw")
                    End
                End If
            End If
            ' Today is stored only after all checks. Writing it earlier would make the future-date
            ' test compare against its own write and hide a clock set back.
            dataOperacao = FuncoesGeraisLicensa.GravarDadosArquivoLic("dataoperacao", Date.Now.Date)

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try

    End Function
    ' Rotina para obter as variaveis da licensa da empresa
    Public Function CarregaVariaveisEmpresa() As Boolean
        Try
            Dim clsid As New Guid("2FA7365D-A87B-4E50-B24A-B059CFCCECFA")
            FuncoesGeraisLicensa = New GwLocation.funcoesgeraisdll
            CodUserSistema = FuncoesGeraisLicensa.ObtemDadosEmpresa("cod_user")
            ' The component returns this exact text instead of a value when there is no license
            ' file, so the comparison must match it character for character.
            If CodUserSistema = "Licença não encontrada!" Then
                CarregaVariaveisEmpresa = False
                Exit Function
            End If
            SenhaUserSistema = FuncoesGeraisLicensa.ObtemDadosEmpresa("senha_user")
            Idloja = FuncoesGeraisLicensa.ObtemDadosEmpresa("codigo")
            NumeroCaixa = FuncoesGeraisLicensa.ObtemDadosEmpresa("pc")
            NomeFantasia = FuncoesGeraisLicensa.ObtemDadosEmpresa("fantasia")
            RazaoSocial = FuncoesGeraisLicensa.ObtemDadosEmpresa("razao")
            EnderecoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("endereco")
            NumeroEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("numero")
            BairroEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("bairro")
            CidadeEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("cidade")
            EstadoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("estado")
            UfEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("uf")
            CepEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("cep")
            ComplementoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("complemento")
            ReferenciaEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("referencia")
            ContatoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("contato")
            TelefoneEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("telefone")
            CelularEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("celular")
            EmailFinanceiro = FuncoesGeraisLicensa.ObtemDadosEmpresa("email_financeiro")
            EmailAdministrativo = FuncoesGeraisLicensa.ObtemDadosEmpresa("email_adm")
            SiteEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("site")
            IeEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("ie")
            CnpjEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("cnpj")
            LatLongEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("latlng")
            CargoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("cargo")
            RamoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("ramo")
            DiaVencimentoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("dia_vencimento")
            QtdLicencaEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("qtd_licenca")
            LetrasEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("letras")
            DistanciaEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("distancia")
            DddFixoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("ddd1")
            DddCelularEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("ddd2")
            ImEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("im")
            Identificacao1 = FuncoesGeraisLicensa.ObtemDadosEmpresa("identificacao1")
            Identificacao2 = FuncoesGeraisLicensa.ObtemDadosEmpresa("identificacao2")
            VencimentoSoftware = FuncoesGeraisLicensa.ObtemDadosEmpresa("vencimento")
            DataOperacaoSistema = FuncoesGeraisLicensa.ObtemDadosEmpresa("dataoperacao")
            ' Balcao, Cartao, delivery-lancamento, mesa-lancamento and cartao-lancamento are
            ' normalized to "1" or "0". Eventos, Assistencia, Orcamento and Reserva become "1"
            ' only for "SIM" and keep the raw text otherwise.
            ModuloBalcaoLicenca = FuncoesGeraisLicensa.ObtemDadosEmpresa("modbalcao")
            If ModuloBalcaoLicenca = "SIM" Then
                ModuloBalcaoLicenca = "1"
            Else
                ModuloBalcaoLicenca = "0"
            End If
            ModuloMesaLicencao = FuncoesGeraisLicensa.ObtemDadosEmpresa("modmesa")
            ModuloDeliveryLicenca = FuncoesGeraisLicensa.ObtemDadosEmpresa("moddelivery")
            ModuloCentralDeliveryLicenca = FuncoesGeraisLicensa.ObtemDadosEmpresa("modcentraldelivery")
            ModuloTalet = FuncoesGeraisLicensa.ObtemDadosEmpresa("modtablet")
            ModuloGerenciador = FuncoesGeraisLicensa.ObtemDadosEmpresa("modgerimpressao")
            ModuloEcommerce = FuncoesGeraisLicensa.ObtemDadosEmpresa("modecommerce")
            ModuloBackOffice = FuncoesGeraisLicensa.ObtemDadosEmpresa("modbackoffice")
            ModuloBackLight = FuncoesGeraisLicensa.ObtemDadosEmpresa("modbacklight")
            CodigoPortalEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("codigoportal")
            ModuloCartao = FuncoesGeraisLicensa.ObtemDadosEmpresa("modcartao")
            If ModuloCartao = "SIM" Then
                ModuloCartao = "1"
            Else
                ModuloCartao = "0"
            End If
            ' ModuloEventos and ModuloOrcamento both read the "modorcamento" key, so they always
            ' start from the same file value.
            ModuloEventos = FuncoesGeraisLicensa.ObtemDadosEmpresa("modorcamento")
            If ModuloEventos = "SIM" Then
                ModuloEventos = "1"
            End If
            ModuloAssistencia = FuncoesGeraisLicensa.ObtemDadosEmpresa("modsuporte")
            If ModuloAssistencia = "SIM" Then
                ModuloAssistencia = "1"
            End If
            ModuloOrcamento = FuncoesGeraisLicensa.ObtemDadosEmpresa("modorcamento")
            If ModuloOrcamento = "SIM" Then
                ModuloOrcamento = "1"
            End If
            ModuloReserva = FuncoesGeraisLicensa.ObtemDadosEmpresa("modreserva")
            If ModuloReserva = "SIM" Then
                ModuloReserva = "1"
            End If
            ' Commas in the stored coordinates become semicolons; an empty value is left as is.
            If LatLongEmpresa <> "" Then
                LatLongEmpresa = Replace(LatLongEmpresa, ",", ";")
            End If
            ModuloTerminalDeliveryLancamento = FuncoesGeraisLicensa.ObtemDadosEmpresa("moddeliverylancamento")
            If ModuloTerminalDeliveryLancamento = "SIM" Then
                ModuloTerminalDeliveryLancamento = "1"
            Else
                ModuloTerminalDeliveryLancamento = "0"
            End If
            ModuloMesaLancamento = FuncoesGeraisLicensa.ObtemDadosEmpresa("modmesalancamento")
            If ModuloMesaLancamento = "SIM" Then
                ModuloMesaLancamento = "1"
                ' A licensed mesa-lancamento module also marks the mesa module as licensed. This
                ' must stay after the "modmesa" read above, or that read would overwrite it.
                ModuloMesaLicencao = "SIM"
            Else
                ModuloMesaLancamento = "0"
            End If
            ModuloCartaoLancamento = FuncoesGeraisLicensa.ObtemDadosEmpresa("modcartaolancamento")
            If ModuloCartaoLancamento = "SIM" Then
                ModuloCartaoLancamento = "1"
                ' Likewise forces ModuloCartao to "1" after its own normalization above, so the
                ' order of these two blocks matters.
                ModuloCartao = "1"
            Else
                ModuloCartaoLancamento = "0"
            End If
            CarregaVariaveisEmpresa = True
        Catch ex As Exception
            ' The variables assigned before the failure keep their new values, and the rest keep
            ' whatever they held before the call.
            CarregaVariaveisEmpresa = False
        End Try

    End Function
End Module
