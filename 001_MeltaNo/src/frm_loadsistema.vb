' Runs the one-time startup sequence behind a splash form. A timer tick reads the version, checks
' the required files, reads the licence and the INI settings, and runs the licence checks in
' order. It then opens the MySQL connection, downloads the logo and checks for an update, works
' out which sales module to use, starts helper programs and hands control to the operator login
' dialog. Nearly every failed check shows a message and stops the process with End. Settings are
' written into shared globals and ConfiguracaoSistema, which later steps and other forms read.
Imports System.IO
Imports System.Threading.Thread
Imports IcBoxClassLibrary
Imports System.Threading
Imports Newtonsoft.Json
Imports System.Xml.Serialization
Imports MySql.Data.MySqlClient
Imports System.Drawing.Icon
Public Class frm_loadsistema
    ''' <summary>
    ''' The timer is switched off first so the whole sequence runs only once, even though it shows
    ''' modal dialogs that keep the tick handler busy for a long time.
    ''' </summary>
    Private Sub tmrload_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrload.Tick
        Try

            tmrload.Enabled = False

            '===================Obtem a verssao do arquivo gw.exe=================================================================================================
            Dim versao As FileVersionInfo = FileVersionInfo.GetVersionInfo(Application.ExecutablePath)
            lblversao.Text = "Sistema Garçom Web " & versao.FileMajorPart & "." & versao.FileMinorPart
            NomeVersaoGw = "Sistema Garçom Web vr: " & versao.FileMajorPart & "." & versao.FileMinorPart
            ConfiguracaoSistema.Geral.VersaoSistema = versao.FileMajorPart & "." & versao.FileMinorPart
            '==================================================================================================================================================

            lblversao.Text = NomeVersaoGw


            ' DoEvents lets the label repaint before the blocking checks that follow.
            My.Application.DoEvents()

            tmrload.Enabled = False
            prgbarra.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
            prgbarra.Properties.Maximum = 100
            prgbarra.Text = 90

            '===============================================Verifica se existen os arquivos========================================================================================================================================================
            If Not File.Exists(Application.StartupPath & "\Gwlicenca.gws") Then
                MsgBox("Licença não encontrada,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                End
            End If

            If Not File.Exists(Application.StartupPath & "\GwLicense.dll") Then
                MsgBox("Arquivo GwLicense.dll não encontrado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                End
            End If

            If Not File.Exists(Application.StartupPath & "\Gwconfig.ini") Then
                MsgBox("Arquivo de Configuração não foi encontrado,o sistema será fechado!", MsgBoxStyle.Critical, "Gw")
                End
            End If
            '=========================================================================================================================================================================================================================================


            'Lê as informações da licença
            lblstatus.Text = "Obtendo os dados da licença Aguarde..."
            ' The licence must load successfully before NomeFantasia and ContatoEmpresa are shown
            ' on the labels.
            If Not CarregaVariaveisEmpresa() Then
                MsgBox("Ocorreu um erro ao carregar os dados da licença operação cancelada!", MsgBoxStyle.Critical, "Gw")
                End
            End If


            lbllicenciado.Text = "Licenciado: " & NomeFantasia
            lblvencimento.Text = "Responsável: " & ContatoEmpresa


            ' Each LeArquivoINI call reads a key from the SERVIDOR section and returns the last
            ' argument when the key is absent. Of these three keys, only SERVER is required; an
            ' empty value ends the program.
            ServidorBancoGw = LeArquivoINI("", "SERVIDOR", "SERVER", "")
            UsuarioBancoGw = LeArquivoINI("", "SERVIDOR", "USUARIO", "")

            SenhaBancoGw = LeArquivoINI("", "SERVIDOR", "SENHA", "")

            If ServidorBancoGw = "" Then
                MsgBox("Servidor não configurado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                End
            End If

            VelocidadeImpressoraFiscal = LeArquivoINI("", "SERVIDOR", "VELOCIDADEECF", "9600")
            ImpressaoContingenciaConta = LeArquivoINI("", "SERVIDOR", "IMPRESSAO", "0")
            ' Only an exact "1" enables the service discount; this code never sets the flag back
            ' to False.
            If LeArquivoINI("", "SERVIDOR", "DESCONTOSERVICO", "0") = "1" Then descontoSobreServico = True

            ConfiguracaoSistema.Geral.NumeroViasResumoPendura = 1
            ' The value is used only if it is numeric, so "2" gives two copies, while an empty or
            ' non-numeric value keeps the default of 1.
            If IsNumeric(LeArquivoINI("", "SERVIDOR", "VIASRESUMODELIVERY", "")) Then ConfiguracaoSistema.Geral.NumeroViasResumoPendura = LeArquivoINI("", "SERVIDOR", "VIASRESUMODELIVERY", "")

            ConfiguracaoSistema.Geral.VisualizarSaldoPendura = False
            If LeArquivoINI("", "SERVIDOR", "EXIBIRSALDODELIVERY", "") = "1" Then ConfiguracaoSistema.Geral.VisualizarSaldoPendura = True


            ' These company values and the web port are fixed here, not read from configuration.
            ClassificacaoEmpresa = "RESTAURANTE"
            MediaCompra = "6"
            AlicotaEmpresa = "0"

            PortaWamp = "80"


            '=========================================================Valida a licença e as permissões para o sistema=============================================================================================================
            ' Valida a data Atual no servidor

            lblstatus.Text = "Validando data atual..."
            ' The licence checks run in sequence, each preceded by a status text; this code does
            ' not test their results, so any failure is handled inside MdlLicenca.
            MdlLicenca.ValidaDataAtual()
            lblstatus.Text = "Verificando Mult-Empresa..."
            MdlLicenca.MultEmpresaSistema()

            lblstatus.Text = "Validando data de vencimento..."
            MdlLicenca.VerificacaoValidadeSoftware()

            lblstatus.Text = "Validando validador..."
            MdlLicenca.VerificacaoIdentificacaoSoftware()

            lblstatus.Text = "Verificando Perifêricos..."
            MdlLicenca.VerificacaoLicencaPerifericos()

            lblstatus.Text = "Config interno..."
            MdlLicenca.ObtemSenhaMasterSistema()

            MdlLicenca.TelaMesaCartaoTeclado = True


            ' Each folder is checked on its own, so a missing subfolder is created even when its
            ' parent already exists.
            If Not System.IO.Directory.Exists(Application.StartupPath & "\Bilheteiro") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Bilheteiro")
            End If

            If Not System.IO.Directory.Exists(Application.StartupPath & "\Bilheteiro\Ingresso") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Bilheteiro\Ingresso")
            End If

            If Not System.IO.Directory.Exists(Application.StartupPath & "\Bilheteiro\Img") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Bilheteiro\Img")
            End If

            'Faz a conexao com o servidor
            lblstatus.Text = "Aguarde Realizando Conexão com o Servidor..."
            My.Application.DoEvents()

            ' The database connection is opened here, before the logo download and the queries
            ' below that use the shared reader.
            CriaConexaoBd()

            Dim Conexao As New System.Threading.Thread(New ThreadStart(AddressOf CriaConexaoBd))
            Conexao.Start()

            ' The old local logo is deleted first, so the file left in TempImg is only what the
            ' download writes.
            If File.Exists(Application.StartupPath & "\TempImg\" & Idloja & ".jpg") Then File.Delete(Application.StartupPath & "\TempImg\" & Idloja & ".jpg")

            BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & Idloja & ".jpg", "\" & Idloja & ".jpg", Application.StartupPath & "\TempImg")
            BaixaImagensPadraoSistema()

            Dim valordados As String = ""
            ' Only the first row of gw_dados is read; an empty table or an empty field sets the
            ' flag to "0". The shared reader is then closed so later queries can reuse it.
            Sql = "select dados from gw_dados"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows Then
                RsTabela.Read()
                If RsTabela("dados") <> "" Then
                    If EncryptString("KEY", RsTabela("dados"), 2) = "P9X2X5Z8" Then IntegracaoSistemaGw = "1" Else IntegracaoSistemaGw = "0"
                Else
                    IntegracaoSistemaGw = "0"
                End If
            Else
                IntegracaoSistemaGw = "0"
            End If
            RsTabela.Close()

            IntegracaoSistemaGw = "0"
            TecladoVirtual = "1"
            TelaTouch = True
            TelasDesabilitarCodigo = "1"
            ' ObtemConfiguracaoLoja loads the store settings. Gerencial mode then forces the
            ' GERENCIAL issuer model and switches the emulator off. The same override is applied
            ' again near the end, after the optional licence file has been read.
            ObtemConfiguracaoLoja()
            If ConfiguracaoSistema.DadosEmissor.ModoGerencial Then
                ConfiguracaoSistema.DadosEmissor.EmissorModelo = "GERENCIAL"
                ModeloEmissorCupomFiscal = "GERENCIAL"
                ConfiguracaoSistema.DadosEmissor.EmuladorAtivo = False
            End If


            'Verificar emulador
            Try
                ' Any error from the emulator check is shown and ends the program.
                ConfiguracaoSistema.VerificaEmulador()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                End
                Exit Sub
            End Try

            If ConfiguracaoSistema.DadosEmissor.EmuladorAtivo = True Then
                frm_aviso_emulador.ShowDialog()
            End If

            'Verificar balanca caixa  
            If BalancaCaixa = "1" Then
                ConfigurarBalancaCaixa()
            End If

            ' The ticket-office module needs the central server, which is copied into ServidorSat,
            ' and at least one of its ticket or service sub-modules enabled.
            If ModuloBilheteiro = "SIM" Then

                If ServidorCentralNfe = "" Then
                    MsgBox("O Servidor do Rps não esta configurado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    End
                    Exit Sub
                End If

                ServidorSat = ServidorCentralNfe

                If BilheteiroIngressoHabilitado = False And BilheteiroServicoHabilitado = False Then
                    MsgBox("Nenhum módulo foi habilitado nas configurações,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    End
                    Exit Sub
                End If

            End If

            'Compara e exibe a atualização disponível caso seja detectada
            Dim DadosVersao As New DataTable

            ' Only the first row of gw_versao is considered.
            DadosVersao = RealizaConecaoMysqlDinamicaDataTable("select * from gw_versao", 1, 30, True)


            If DadosVersao.Rows.Count > 0 Then

                If DadosVersao.Rows(0)("versao_sistema") <> "" And ConfiguracaoSistema.Geral.VersaoSistema <> "" Then
                    ' The comparison is a plain string inequality, so any difference offers the
                    ' update: both "3.13" and "3.11" on the server prompt a workstation running
                    ' "3.12". DefaultButton2 makes No the default answer.
                    If DadosVersao.Rows(0)("versao_sistema") <> ConfiguracaoSistema.Geral.VersaoSistema Then
                        If MsgBox("Existe uma atualização disponível, Você deseja atualizar o sistema agora?" & vbCrLf & "Versão Atual: " & DadosVersao.Rows(0)("versao_sistema") & "  Data: " & DadosVersao.Rows(0)("datahora") & vbCrLf & "Sua Versão: " & ConfiguracaoSistema.Geral.VersaoSistema, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Atualização") = MsgBoxResult.Yes Then

                            ' The updater is started without waiting, and then this process ends.
                            ' If the updater is missing, a message is shown and startup continues
                            ' on the current version.
                            If File.Exists(Application.StartupPath & "\GwUpdate.exe") Then
                                ' A MASTER entry is written into the SERVIDOR section of
                                ' Gwconfig.ini before the updater starts.
                                WritePrivateProfileString("SERVIDOR", "MASTER", "MASTER", Application.StartupPath & "\Gwconfig.ini")

                                Shell(Application.StartupPath & "\GwUpdate.exe", AppWinStyle.NormalFocus, False, -1)
                                End
                                Exit Sub
                            Else
                                MsgBox("Não foi possível localizar o programa de atualização, não é possível atualizar sua estação neste momento!", MsgBoxStyle.Critical, "Gw")
                            End If

                        End If
                    End If
                End If

            End If


            NaoDescontarDosProdutos = "0"
            FormPrincipalVendas = "ABERTURA SISTEMA"

            'Verifica quais modulos deverão ser carregados pelo sistema na inicialização
            If ModuloBalcaoLicenca = "1" Or ModuloBalcaoLicenca = "SIM" Or (ModuloCartaoLancamento = "1" Or ModuloCartaoLancamento = "SIM") Or ModuloCartao = "1" Or (ModuloMesaLicencao = "1" Or ModuloMesaLicencao = "SIM") Or ModuloDeliveryLicenca = "1" Or ModuloDeliveryLicenca = "SIM" Or ModuloTerminalDeliveryLancamento = "1" Or ModuloTerminalDeliveryLancamento = "SIM" Or ModuloMesaLancamento = "1" Or ModuloMesaLancamento = "SIM" Or ModuloBilheteiro = "SIM" Then
                ' "SIM" is normalised to "1" so the checks below only need to compare with "1".
                If ModuloMesaLicencao = "SIM" Then ModuloMesaLicencao = "1"

                ' The selection dialog opens only for these flags; a station whose only flags are
                ' ModuloCartaoLancamento or ModuloMesaLancamento skips it. The dialog is disposed
                ' once it closes.
                If ModuloCartao = "1" Or ModuloMesaLicencao = "1" Or ModuloBalcaoLicenca = "1" Or ModuloBalcaoLicenca = "SIM" Or ModuloDeliveryLicenca = "1" Or ModuloDeliveryLicenca = "SIM" Or ModuloTerminalDeliveryLancamento = "1" Or ModuloTerminalDeliveryLancamento = "SIM" Or ModuloBilheteiro = "SIM" Then

                    Dim frmmodulovenda As New frm_modulo_venda()
                    frmmodulovenda.ShowDialog()
                    frmmodulovenda.Dispose()

                End If

                ' With both card and table enabled, the table-entry and counter flags are cleared,
                ' so the module choice below settles on CARTAO.
                If ModuloCartao = "1" And ModuloMesaLicencao = "1" Then
                    ModuloMesaLancamento = "0"
                    ModuloBalcaoLicenca = "0"
                End If

            Else
                MsgBox("Não há módulos habilitados para esta estação,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                End
                Exit Sub
            End If


            ' Unless DELIVERY is already set, the first match in the order CARTAO, BALCAO, MESA,
            ' BILHETERIA wins, with DELIVERY as the fallback; for example, counter "1" plus table
            ' "1" gives BALCAO.
            If ModuloVendaGeral <> "DELIVERY" Then
                If ModuloCartao = "1" Or ModuloCartaoLancamento = "1" Then
                    ModuloVendaGeral = "CARTAO"
                ElseIf ModuloBalcaoLicenca = "1" Then
                    ModuloVendaGeral = "BALCAO"
                ElseIf ModuloMesaLancamento = "1" Or ModuloMesaLicencao = "1" Then
                    ModuloVendaGeral = "MESA"
                ElseIf ModuloBilheteiro = "SIM" Then
                    ModuloVendaGeral = "BILHETERIA"
                Else
                    ModuloVendaGeral = "DELIVERY"
                End If
            End If


            ' Only the width of the primary screen is checked; the height is not.
            Dim resolucao As Integer = My.Computer.Screen.Bounds.Width
            ' Widths below 1024 show the resolution note; for example, 800 shows it and
            ' 1024 does not.
            If CDbl(resolucao.ToString) < 1024 Then
                lblstatus.Text = "(Sua Resolução é " & My.Computer.Screen.Bounds.Width.ToString & " o Recomendável é igual ou superior a 1024x768px)"
            Else
                lblstatus.Text = "Confirmação de operador e senha"
            End If


            Dim nnn As System.Diagnostics.Process = New System.Diagnostics.Process
            ' Each helper program starts minimised without focus, and only if its executable
            ' exists. Shell does not wait for it, so startup continues at once.
            If System.IO.File.Exists(Application.StartupPath & "\GwGerenciadorWeb.exe") Then Shell(Application.StartupPath & "\GwGerenciadorWeb.exe", AppWinStyle.MinimizedNoFocus)

            If File.Exists(Application.StartupPath & "\GwImpressor.exe") Then Shell(Application.StartupPath & "\GwImpressor.exe", AppWinStyle.MinimizedNoFocus)

            If File.Exists(Application.StartupPath & "\ObviVik.exe") Then Shell(Application.StartupPath & "\ObviVik.exe", AppWinStyle.MinimizedNoFocus)

            GerarSenhaMaster()

            ' The network licence file is optional, and any error while reading it is ignored so
            ' startup continues.
            If System.IO.File.Exists(Application.StartupPath & "\gwLincecaNet.gws") Then
                Try
                    ConfiguracaoSistema.LerArquivoLicencaNet()
                Catch ex As Exception
                End Try
            End If

            ' Gerencial mode is applied again after the licence file, which also turns off SAT
            ' contingency and model 2 issuing and sets ImpressoraProducao to "1".
            If ConfiguracaoSistema.DadosEmissor.ModoGerencial Then
                ConfiguracaoSistema.DadosEmissor.ContingenciaSat = False
                ConfiguracaoSistema.DadosEmissor.EmissaoModelo2 = False
                ImpressoraProducao = "1"
                ConfiguracaoSistema.DadosEmissor.EmissorModelo = "GERENCIAL"
                ModeloEmissorCupomFiscal = "GERENCIAL"
                ConfiguracaoSistema.DadosEmissor.EmuladorAtivo = False
            End If

            ' The splash is hidden and the mini keyboard opens modally, so this handler returns
            ' only after that dialog closes.
            Me.Hide()
            FormPrincipalVendas = "ABERTURA SISTEMA"
            frm_miniteclado.ShowDialog()

        Catch ex As Exception
            ' Any unhandled exception in the sequence is logged through GravaErroGeral; the
            ' process is not ended here.
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    Private Sub frm_loadsistema_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The process count includes this instance, so a second copy sees 2 and ends before the
        ' timer can start the sequence.
        If System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName).Length > 1 Then End
        Dim frmVersion As Version = My.Application.Info.Version
        frmVersion = Nothing
    End Sub

End Class
