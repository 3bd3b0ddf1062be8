' Runs a tray-resident manager that serves fiscal requests from up to 50 registers through INI
' files in the PastaSat folder. Load checks for a second instance, the licence and configuration
' files and the server setting, then CarregaGerenciador creates folders, builds the log grid,
' loads settings from MySQL and starts tmrOperacoes last. Each tick, ChecagemSolicitacao scans
' ObviVikReq1.ini to ObviVikReq50.ini, blanks a pending request, dispatches it by its SOLICITACAO
' text to SAT, NFC-e, NF-e or utility routines, and writes the quoted result as msg in the
' matching response file. Values such as NFeDoc, CodigoAtivacaoSat, SatemHomologacao and PastaSat
' are set at startup and read by the request handlers.
Imports ObviVik.mdl_sat
Imports System.IO
Imports System.Data
Imports MySql.Data.MySqlClient
Imports NFe.Classes
Imports NFe.Classes.Informacoes
Imports NFe.Classes.Informacoes.Detalhe
Imports NFe.Classes.Informacoes.Total
Imports NFe.Classes.Informacoes.Cobranca
Imports NFe.Classes.Informacoes.Pagamento
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports NFe.Classes.Informacoes.Detalhe.Tipos
Imports NFe.Classes.Informacoes.Detalhe.ProdutoEspecifico
Imports NFe.Classes.Servicos.Tipos
Imports NFe.Impressao

Public Class frm_gerenciador

    ''' <summary>
    ''' Prepares both the DadosCrid table and the grid view with three read-only, unsortable,
    ''' fixed-position columns for register number, date and operation text. Any exception is only
    ''' logged through SatGravaLog, so startup carries on with whatever columns were created before
    ''' the failure.
    ''' </summary>
    Private Sub CriaColunasGrid()
        Try
            ' These column names must match the field names given to AddField below, since grid
            ' columns find their data by field name; rename both sides together.
            DadosCrid.Columns.Add("Nº Caixa", GetType(Double))
            DadosCrid.Columns.Add("Data", GetType(String))
            DadosCrid.Columns.Add("Operação", GetType(String))
            With grdControlLog.MainView
                ' Clearing the view's columns first leaves the view with exactly the three columns
                ' added below.
                DirectCast(Me.grdControlLog.MainView, DevExpress.XtraGrid.Views.Base.ColumnView).Columns.Clear()

                With CType(grdControlLog.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
                    Dim Codigo As DevExpress.XtraGrid.Columns.GridColumn
                    Codigo = .Columns.AddField("Nº Caixa")
                    ' The column count of grdViewLog is used as the visible index, which places
                    ' each new column after those already shown, giving the order Nº Caixa, Data,
                    ' Operação.
                    Codigo.VisibleIndex = grdViewLog.Columns.Count
                    Codigo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    Codigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                    Codigo.OptionsColumn.AllowMove = False
                    Codigo.OptionsColumn.AllowEdit = False
                    Codigo.Width = 200
                    Codigo = .Columns.AddField("Data")
                    Codigo.VisibleIndex = grdViewLog.Columns.Count
                    Codigo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                    Codigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                    Codigo.OptionsColumn.AllowMove = False
                    Codigo.OptionsColumn.AllowEdit = False
                    Codigo.Width = 200
                    Codigo = .Columns.AddField("Operação")
                    Codigo.VisibleIndex = grdViewLog.Columns.Count
                    Codigo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
                    Codigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                    Codigo.OptionsColumn.AllowMove = False
                    Codigo.OptionsColumn.AllowEdit = False
                    Codigo.Width = 200
                    ' The memo editor together with RowAutoHeight below lets long, multi-line
                    ' operation text wrap inside the cell and grow the row instead of being cut
                    ' off; AllowEdit stays False so the cell only displays.
                    Dim RepositorioMemo As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    Codigo.ColumnEdit = RepositorioMemo
                    Codigo.OptionsColumn.AllowEdit = False
                End With
                ' One 10-point font in the row font's family is shared by the header and the rows,
                ' so both change size together.
                Dim oFontsi As New System.Drawing.Font(grdViewLog.Appearance.Row.Font.Name, 10)
                grdViewLog.Appearance.HeaderPanel.Font = oFontsi
                grdViewLog.Appearance.Row.Font = oFontsi
                grdViewLog.OptionsView.ShowGroupPanel = False
                grdViewLog.OptionsView.RowAutoHeight = True
                ' BestFitColumns runs last, after the font change, so widths are measured with the
                ' final font and may replace the fixed width of 200 set above.
                grdViewLog.BestFitColumns()
            End With
        Catch ex As Exception
            SatGravaLog("ERRO NA CRIAÇÃO DAS COLUNAS DA GRID: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Fills NFeDoc's configuration, emitter data and NFC-e print settings from the store's
    ''' gw_configuracao row and the licence values in MdlLicenca, sets the tax regime from
    ''' gw_regime_tributario, and then builds the NFe service from that configuration. It reads
    ''' SatemHomologacao, so CarregaGerenciador must set that flag before this runs.
    ''' </summary>
    Private Sub CarregaConfNFe()
        Dim StrQuery As DataTable
        Try
            StrQuery = New DataTable
            ' Idloja & "" turns a Nothing value into an empty string before escaping, and
            ' EscapeString keeps a quote inside the id from ending the SQL literal early. Only the
            ' first returned row is used.
            StrQuery = RealizaConecaoMysqlDinamicaDataTable("select * from gw_configuracao where idloja='" & MySqlHelper.EscapeString(MdlLicenca.Idloja & "") & "'", 1)

            If StrQuery.Rows.Count > 0 Then
                Dim Resultado As String
                ' Each Rows(0)(column) value is assigned to a String or a property; a DBNull in
                ' any of these columns throws here and jumps to the outer Catch, which skips
                ' everything after it, including the service creation.
                Resultado = StrQuery.Rows(0)("nfe_modo_conexao")
                ' Only the exact text Assincrono selects asynchronous mode; any other value,
                ' including an empty string or a different letter case, falls back to synchronous.
                If Resultado = "Assincrono" Then
                    MetodoNFEcEmissao = IndicadorSincronizacao.Assincrono
                Else
                    MetodoNFEcEmissao = IndicadorSincronizacao.Sincrono
                End If
                ' The state code comes from the company's state in the licence data via
                ' ObterCodigoMunicipio2Digitos; the city code for cMun further down uses the
                ' 7-digit variant with both city and state.
                NFeDoc.Configuracao.cUF = ObterCodigoMunicipio2Digitos(MdlLicenca.EstadoEmpresa)
                ' These folders are the ones CarregaGerenciador creates before calling
                ' CarregaConfiguracao, so the paths exist by the time the NFe service uses them.
                NFeDoc.Configuracao.DiretorioSalvarXml = Application.StartupPath & "\Sat\NFeNFCe"
                NFeDoc.Configuracao.DiretorioSchemas = Application.StartupPath & "\Sat\NFeNFCe\Schemas"

                NFeDoc.Configuracao.ModeloDocumento = ModeloDocumento.NFCe
                NFeDoc.Configuracao.SalvarXmlServicos = True

                ' The certificate is selected by the serial stored in the database row, so
                ' changing certificates means updating certificado_serial rather than this code.
                NFeDoc.Configuracao.Certificado.Serial = StrQuery.Rows(0)("certificado_serial")
                NFeDoc.Configuracao.TimeOut = 180000


                ' Homologation both switches the environment here and, below, replaces the emitter
                ' name with a fixed notice text; production uses the licence's company name.
                If SatemHomologacao Then
                    NFeDoc.Configuracao.tpAmb = TipoAmbiente.Homologacao
                Else
                    NFeDoc.Configuracao.tpAmb = TipoAmbiente.Producao
                End If

                NFeDoc.Configuracao.tpEmis = TipoEmissao.teNormal

                NFeDoc.DadosEmitente.CNPJ = MdlLicenca.CnpjEmpresa

                If SatemHomologacao Then
                    NFeDoc.DadosEmitente.xNome = "NF-E EMITIDA EM AMBIENTE DE HOMOLOGACAO - SEM VALOR FISCAL"
                Else
                    NFeDoc.DadosEmitente.xNome = MdlLicenca.RazaoSocial
                End If
                NFeDoc.DadosEmitente.xFant = MdlLicenca.NomeFantasia
                NFeDoc.EmitenteEndereco.xLgr = MdlLicenca.EnderecoEmpresa

                NFeDoc.EmitenteEndereco.nro = MdlLicenca.NumeroEmpresa
                NFeDoc.EmitenteEndereco.xCpl = MdlLicenca.ComplementoEmpresa
                NFeDoc.EmitenteEndereco.xBairro = MdlLicenca.BairroEmpresa
                NFeDoc.EmitenteEndereco.cMun = ObterCodigoMunicipio7Digitos(MdlLicenca.CidadeEmpresa, MdlLicenca.EstadoEmpresa)
                NFeDoc.EmitenteEndereco.xMun = MdlLicenca.CidadeEmpresa
                NFeDoc.EmitenteEndereco.UF = MdlLicenca.EstadoEmpresa
                NFeDoc.EmitenteEndereco.CEP = MdlLicenca.CepEmpresa
                ' Country code and name are fixed literals, whatever the licence data holds.
                NFeDoc.EmitenteEndereco.cPais = "1058"
                NFeDoc.EmitenteEndereco.xPais = "BRASIL"
                NFeDoc.EmitenteEndereco.fone = MdlLicenca.DddFixoEmpresa & MdlLicenca.TelefoneEmpresa
                NFeDoc.DadosEmitente.IE = MdlLicenca.IeEmpresa
                ' The token id and CSC come from the same configuration row, and both sale-detail
                ' modes are set to Detalhado.
                NFeDoc.ConfiguracaoDanfe.cIdToken = StrQuery.Rows(0)("cIdToken")
                NFeDoc.ConfiguracaoDanfe.CSC = StrQuery.Rows(0)("CSC")
                NFeDoc.ConfiguracaoDanfe.DetalheVendaContigencia = NfceDetalheVendaContigencia.Detalhado
                NFeDoc.ConfiguracaoDanfe.DetalheVendaNormal = NfceDetalheVendaNormal.Detalhado
            End If
            ' ConfigurarModeloNota runs even when no configuration row was found, in which case
            ' NFeDoc keeps whatever configuration it already had.
            NFeDoc.ConfigurarModeloNota(ModeloDocumento.NFCe)

            ' A second query on the same StrQuery variable reads the store's tax regime, ignoring
            ' rows flagged excluido; only the first row counts.
            StrQuery = RealizaConecaoMysqlDinamicaDataTable("select * from gw_regime_tributario where idloja='" & MySqlHelper.EscapeString(MdlLicenca.Idloja & "") & "' and excluido=0", 1)
            If StrQuery.Rows.Count > 0 Then
                Dim registro = StrQuery.Rows(0)("regime_tributario")
                ' Only the exact texts REGIME NORMAL and SIMPLES NACIONAL set CRT; any other value
                ' leaves the previous CRT unchanged.
                If registro = "REGIME NORMAL" Then
                    NFeDoc.DadosEmitente.CRT = Informacoes.Emitente.CRT.RegimeNormal
                ElseIf registro = "SIMPLES NACIONAL" Then
                    NFeDoc.DadosEmitente.CRT = Informacoes.Emitente.CRT.SimplesNacional
                End If
            End If

            ' A failure here is logged, and ServicoNfe keeps its previous value.
            Try
                ' The service is built from NFeDoc.Configuracao, so this step must come after
                ' every configuration assignment above.
                NFeDoc.ServicoNfe = New NFe.Servicos.ServicosNFe(NFeDoc.Configuracao)
            Catch ex As Exception
                SatGravaLog("ERRO NA CRIAÇÃO DO SERVIÇO NFE: " & ex.Message)
            End Try
            Try
                ' Creates an empty infNFe only when none exists, so an existing one is kept; any
                ' failure in this step is ignored.
                If IsNothing(NFeDoc._NfeNFCe.infNFe) Then
                    Dim infNFe As New NFe.Classes.Informacoes.infNFe
                    NFeDoc._NfeNFCe.infNFe = infNFe
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception
            ' Any other failure goes to GravaErroGeral with the Err number and message and is not
            ' rethrown, so CarregaConfiguracao and startup continue.
            GravaErroGeral(Err.Number, ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads store-wide settings from gw_configuracao and register-specific SAT settings from
    ''' gw_config_cx into shared variables, then calls CarregaConfNFe. CarregaGerenciador calls it
    ''' after the folders and grid exist and before the polling timer starts, so requests see these
    ''' settings once polling begins.
    ''' </summary>
    Private Sub CarregaConfiguracao()
        Try
            Dim StrQuery As DataTable
            Dim cons As String
            StrQuery = New DataTable
            cons = "select * from gw_configuracao where idloja='" & MySqlHelper.EscapeString(MdlLicenca.Idloja & "") & "'"
            StrQuery = RealizaConecaoMysqlDinamicaDataTable(cons, 1)
            If StrQuery.Rows.Count > 0 Then
                ' A DBNull in any column read from this row throws and jumps to the Catch,
                ' skipping the later assignments, the gw_config_cx query and CarregaConfNFe.
                nfceinfNFeSupl = StrQuery.Rows(0)("nfce_nt2015_002")

                MensagemPromocionalEcfLinha1 = StrQuery.Rows(0)("mensagem1")
                MensagemPromocionalEcfLinha2 = StrQuery.Rows(0)("mensagem2")
                MensagemPromocionalEcfLinha3 = StrQuery.Rows(0)("mensagem3")

                ' Mid keeps only the first character of regime_iss; for example a stored value of
                ' ABC gives A, and an empty value gives an empty string.
                RegimeIss = Mid(StrQuery.Rows(0)("regime_iss"), 1, 1)

                ChaveLiberacaoSat = StrQuery.Rows(0)("chave_sat")

                ' ArredondarValor is True only for the exact text ARREDONDAR; every other value,
                ' including lower case, gives False.
                ArredondarValor = IIf(StrQuery.Rows(0)("base_calculo") = "ARREDONDAR", True, False)

                CertificadoTipo = StrQuery.Rows(0)("certificado_tipo")
                CertificadoProvedor = StrQuery.Rows(0)("certificado_provedor")
                CertificadoContainer = StrQuery.Rows(0)("certificado_container")
                CertificadoSenha = StrQuery.Rows(0)("certificado_senha")
            End If
            StrQuery.Rows.Clear()
            ' The second query is keyed by the register number from the licence, not by store, so
            ' the activation code and SAT serial come from the row of this register number.
            cons = "select * from gw_config_cx where numero_caixa='" & MySqlHelper.EscapeString(MdlLicenca.NumeroCaixa & "") & "'"
            StrQuery = RealizaConecaoMysqlDinamicaDataTable(cons, 1)
            If StrQuery.Rows.Count > 0 Then
                CodigoAtivacaoSat = StrQuery.Rows(0)("codigo_ativacao")
                ConfiguracaoGeral.Sat.VersaoLayout = ""
                ConfiguracaoGeral.Sat.NumeroSerie = StrQuery.Rows(0)("numero_serie_sat")
            End If
            StrQuery = Nothing
            ' CarregaConfNFe runs last and reads gw_configuracao again; when an earlier step
            ' throws, the Catch skips it and the NFe setup is not loaded.
            CarregaConfNFe()
        Catch ex As Exception
            GravaErroGeral(Err.Number, ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation and, on Yes, stops the polling timer and ends the process at once with
    ''' End.
    ''' </summary>
    Private Sub VoltaTela()
        ' DefaultButton2 makes No the default answer, so pressing Enter does not close the
        ' manager.
        If MsgBox("Você deseja realmente finalizar o Gerenciador?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = vbYes Then
            tmrOperacoes.Enabled = False
            End
        End If
    End Sub


    ''' <summary>
    ''' Closing the form asks the same question; answering No cancels the close and the manager
    ''' keeps polling.
    ''' </summary>
    Private Sub frm_gerenciador_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If MsgBox("Você deseja realmente finalizar o Gerenciador?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = vbNo Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Startup gate: each failed check shows a message and ends the process with End before any
    ''' polling starts. After the checks it reads connection values and folder paths from the
    ''' configuration file, runs the licence checks and hands over to CarregaGerenciador; an
    ''' exception anywhere is shown and also ends the process.
    ''' </summary>
    Private Sub frm_gerenciador_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' The current process is included in the list, so a count above 1 means another
            ' process with the same name is already running; the new one ends without a message.
            Dim blnRet As Boolean = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1

            If blnRet Then
                End 'Um outro processo já existe e end deve finalizar a aplicação
            End If
            ' The three files are looked up in the program's own folder, not in the working
            ' directory.
            If System.IO.File.Exists(Application.StartupPath & "\Gwlicenca.gws") = False Then
                MsgBox("Licença não encontrada,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                End
            End If
            If System.IO.File.Exists(Application.StartupPath & "\GwLicense.dll") = False Then
                MsgBox("Arquivo GwLicense.dll não encontrado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                End
            End If
            If System.IO.File.Exists(Application.StartupPath & "\Gwconfig.ini") = False Then
                MsgBox("Arquivo de Configuração não foi encontrado,o sistema será fechado!", MsgBoxStyle.Critical, "Gw")
                End
            End If
            ' CarregaVariaveisEmpresa serves as a check here; a False result stops startup before
            ' the configuration file is read.
            If MdlLicenca.CarregaVariaveisEmpresa = False Then
                MsgBox("Ocorreu um erro ao carregar os dados da licença operação cancelada!", MsgBoxStyle.Critical, "Gw")
                End
            End If

            ' These reads pass an empty file name and False, unlike the request reads in
            ' ChecagemSolicitacao that name a file and pass True. The empty default for SERVER is
            ' what makes the check below stop startup when the key is missing.
            ServidorBancoGw = LeArquivoINI("", "SERVIDOR", "SERVER", "", False)
            UsuarioBancoGw = LeArquivoINI("", "SERVIDOR", "USUARIO", "", False)
            SenhaBancoGw = LeArquivoINI("", "SERVIDOR", "SENHA", "", False)
            If ServidorBancoGw = "" Then
                MsgBox("Servidor não configurado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                End
            End If
            ' These three values are fixed here rather than read from configuration.
            ClassificacaoEmpresa = "RESTAURANTE"
            MediaCompra = "6"
            AlicotaEmpresa = "0"
            ' PORTAWAMP, PASTASAT and PASTAWWW fall back to port 80 and folders under the program
            ' folder when the keys are absent; PastaSat is the folder where request and response
            ' files are exchanged.
            PortaWamp = LeArquivoINI("", "SERVIDOR", "PORTAWAMP", "80", False)
            PastaSat = LeArquivoINI("", "SERVIDOR", "PASTASAT", Application.StartupPath & "\Sat", False)
            PastaWww = LeArquivoINI("", "SERVIDOR", "PASTAWWW", Application.StartupPath & "\GwServer\wamp\www", False)
            ' The licence checks run in this order after the connection values are known; any
            ' exception from them reaches the Catch below and ends the process.
            MdlLicenca.ValidaDataAtual()
            MdlLicenca.VerificacaoValidadeSoftware()
            MdlLicenca.CarregaVariaveisEmpresa()
            MdlLicenca.VerificacaoIdentificacaoSoftware()
            MdlLicenca.VerificacaoLicencaPerifericos()
            MdlLicenca.ObtemSenhaMasterSistema()
            CarregaGerenciador()
        Catch ex As Exception
            MsgBox("Ocorreu um erro no load do sistema segue o retorno:" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Gw")
            End
        End Try
    End Sub

    ''' <summary>
    ''' The start's steps after the licence, run by Load: the SAT settings, the version of MeltaNoNet.exe
    ''' beside this program, the folders, the log grid and the configuration, then the polling. Load
    ''' shows what fails here and ends.
    ''' </summary>
    Private Sub CarregaGerenciador()
            ' Homologation is on only when SATHOMOLOGA is exactly 1, and the SAT homologation
            ' model is read only in that case. The flag must be set here, before
            ' CarregaConfiguracao, because CarregaConfNFe picks the environment and emitter name
            ' from it and ATIVAR SAT picks its arguments by it.
            SatemHomologacao = IIf(LeArquivoINI("", "SERVIDOR", "SATHOMOLOGA", "", False) = "1", True, False)
            If SatemHomologacao = True Then
                ConfiguracaoGeral.Sat.SatHomologa = True
                ConfiguracaoGeral.Sat.SatModeloHomologa = LeArquivoINI("", "SERVIDOR", "SATMODELOHOMOLOGA", "", False)
            End If
            ' The activation code is cleared here and filled again by CarregaConfiguracao from
            ' gw_config_cx; if this register has no row there, it stays empty for every SAT
            ' request.
            CodigoAtivacaoSat = ""

            lblhora.Caption = Date.Now
            SenhaBancoGw = LeArquivoINI("", "SERVIDOR", "SENHA", "", False)
            UsuarioBancoGw = LeArquivoINI("", "SERVIDOR", "USUARIO", "", False)

            CodigoUsuarioAbertura = "9999"
            NomeUsuarioAbertura = "GERENCIADOR"

            Dim caminhoGw As String
            caminhoGw = Application.StartupPath & "\MeltaNoNet.exe"

            Dim versaognet As System.Diagnostics.FileVersionInfo
            ' GetVersionInfo throws FileNotFoundException when the executable is absent.
            versaognet = System.Diagnostics.FileVersionInfo.GetVersionInfo(caminhoGw)

            NomeVersaoGw = versaognet.FileMajorPart & "." & versaognet.FileMinorPart

            lblversao.Caption = "ObviVik vr: " & NomeVersaoGw

            lblservidor.Caption = ServidorBancoGw

            ' Each folder is created only when missing; CreateDirectory would also create missing
            ' parents, and the two NFeNFCe folders are the paths CarregaConfNFe gives the NFe
            ' configuration.
            If Not System.IO.Directory.Exists(Application.StartupPath & "\Sat") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Sat")
            End If
            If Not System.IO.Directory.Exists(Application.StartupPath & "\Sat\Log") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Sat\Log")
            End If
            If Not System.IO.Directory.Exists(Application.StartupPath & "\Sat\NFeNFCe") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Sat\NFeNFCe")
            End If
            If Not System.IO.Directory.Exists(Application.StartupPath & "\Sat\NFeNFCe\Schemas") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Sat\NFeNFCe\Schemas")
            End If
            If Not System.IO.Directory.Exists(Application.StartupPath & "\Sat\NFeNFCe\Emissao") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Sat\NFeNFCe\Emissao")

            End If
            GravaLogSat = True
            CriaColunasGrid()
            CarregaConfiguracao()
            ' The timer is enabled only as the last step, so no request file is served before the
            ' configuration and NFe setup have been loaded.
            tmrOperacoes.Enabled = True
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim sessao As String
        sessao = GeraNumeroSesssao()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Dim sessao As String
        sessao = GeraNumeroSesssao()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Dim sessao As String
        sessao = GeraNumeroSesssao()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Dim sessao As String
        sessao = GeraNumeroSesssao()
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        Dim sessao As String
        sessao = GeraNumeroSesssao()
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Dim sessao As String
        sessao = GeraNumeroSesssao()
    End Sub


    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim sessao As String
        sessao = GeraNumeroSesssao()
    End Sub


    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Dim sessao As String
        sessao = GeraNumeroSesssao()
    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim sessao As String
        sessao = GeraNumeroSesssao()
    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        Dim sessao As String
        sessao = GeraNumeroSesssao()
    End Sub

    Private Sub SimpleButton11_Click(sender As Object, e As EventArgs) Handles SimpleButton11.Click
        Dim sessao As String
        sessao = GeraNumeroSesssao()
    End Sub

    Private Sub SimpleButton12_Click(sender As Object, e As EventArgs) Handles SimpleButton12.Click
        Dim sessao As String
        sessao = GeraNumeroSesssao()
    End Sub

    Private Sub SimpleButton13_Click(sender As Object, e As EventArgs) Handles SimpleButton13.Click
        Dim sessao As String
        sessao = GeraNumeroSesssao()
    End Sub

    Private Sub SimpleButton14_Click(sender As Object, e As EventArgs) Handles SimpleButton14.Click
        Dim sessao As String
        sessao = GeraNumeroSesssao()
    End Sub

    Private Sub SimpleButton15_Click(sender As Object, e As EventArgs) Handles SimpleButton15.Click
        Dim sessao As String
        sessao = GeraNumeroSesssao()
    End Sub

    ''' <summary>
    ''' Updates the clock label; exceptions are ignored so a clock failure does not interrupt the
    ''' form.
    ''' </summary>
    Private Sub tmrhora_Tick(sender As Object, e As EventArgs) Handles tmrhora.Tick
        Try
            lblhora.Caption = Date.Now
        Catch ex As Exception

        End Try
    End Sub


    'Checagenm dos arquivos request sat
    Private Sub ChecagemSolicitacao()
        ' Makes one pass over registers 1 to 50 inside the timer's Tick handler and does not
        ' return until every pending request in the pass has been answered, so only the Refresh
        ' calls below keep the labels and progress bar painted while it runs.
        Try
            Dim AlvoSolicitacao As String = ""
            Dim StrNumeroCaixa As String = ""
            Dim StrSessao As String = ""
            Dim StrNumeroPedido As String = ""
            Dim StrNumeroSerie As String = ""
            Dim StrNumeroNFE As String = ""
            Dim StrOperador As String = ""
            Dim StrDocumentoId As String = ""
            Dim StrValorServico As String = ""
            Dim StrNovoCodigo As String = ""

            ' The bar is reset on every pass to a 1 to 50 range with one step per register, so it
            ' shows how far the current scan has got.
            prgbarra.Properties.Maximum = 50
            prgbarra.Properties.Minimum = 1
            prgbarra.Properties.Step = 1
            prgbarra.Properties.TextOrientation = DevExpress.Utils.Drawing.TextOrientation.Horizontal


            Dim I As Integer
            Dim s1 As Integer

            I = 1
            For s1 = 1 To 50

                ' Refresh forces an immediate repaint, since the loop keeps control until the
                ' whole pass ends and normal painting would not happen in between.
                lblhora.Caption = Date.Now
                lblhora.Refresh()

                lblnumerocaixa.Caption = "Nº: " & I


                prgbarra.EditValue = I
                prgbarra.PerformStep()
                prgbarra.Refresh()
                lblnumerocaixa.Refresh()

                ' Each register has its own request file, ObviVikReq1.ini to ObviVikReq50.ini, with
                ' its own section NumeroCaixa1 to NumeroCaixa50. The answer goes to the matching
                ' ObviVikResp file under the key msg. Registers are served strictly in order within
                ' one pass, so a slow fiscal call on one register delays all later ones.
                AlvoSolicitacao = LeArquivoINI("ObviVikReq" & I & ".ini", "NumeroCaixa" & I, "SOLICITACAO", "", True)
                If AlvoSolicitacao <> "" Then

                    ' Request keys are used by position rather than by their names: the value
                    ' under CODIGO OPERADOR goes to StrNumeroSerie, NOME OPERADOR to StrNumeroNFE,
                    ' SETOR VENDA to StrOperador and SESSAO to StrDocumentoId. Each Case below
                    ' decides what those variables mean for its operation, so a requester must
                    ' fill the keys as that Case expects.
                    StrNumeroCaixa = LeArquivoINI("ObviVikReq" & I & ".ini", "NumeroCaixa" & I, "NUMERO CAIXA", "", True)
                    StrNumeroCaixa = FormataNumeroCaixa(StrNumeroCaixa)
                    StrNumeroPedido = LeArquivoINI("ObviVikReq" & I & ".ini", "NumeroCaixa" & I, "NUMERO PEDIDO", "", True)
                    StrNumeroSerie = LeArquivoINI("ObviVikReq" & I & ".ini", "NumeroCaixa" & I, "CODIGO OPERADOR", "", True)
                    StrNumeroNFE = LeArquivoINI("ObviVikReq" & I & ".ini", "NumeroCaixa" & I, "NOME OPERADOR", "", True)
                    StrOperador = LeArquivoINI("ObviVikReq" & I & ".ini", "NumeroCaixa" & I, "SETOR VENDA", "", True)
                    StrValorServico = LeArquivoINI("ObviVikReq" & I & ".ini", "NumeroCaixa" & I, "VALOR SERVICO", "", True)
                    StrNovoCodigo = LeArquivoINI("ObviVikReq" & I & ".ini", "NumeroCaixa" & I, "NOVO CODIGO", "", True)
                    StrDocumentoId = LeArquivoINI("ObviVikReq" & I & ".ini", "NumeroCaixa" & I, "SESSAO", "", True)
                    ' A missing or non-numeric service value becomes 0, so an empty key or a text
                    ' such as abc reaches the fiscal calls as 0; IsNumeric follows the current
                    ' culture for decimal separators.
                    If IsNumeric(StrValorServico) = False Then
                        StrValorServico = "0"
                    End If
                    ' Every key of the request is blanked before the operation runs. The next 500
                    ' ms tick then sees an empty SOLICITACAO and does not repeat the request, even
                    ' when the operation takes longer than the timer interval. Writing an empty
                    ' string keeps the key with no value rather than deleting it. The path here is
                    ' PastaSat, the folder LeArquivoINI reads with its last argument True, so it is
                    ' this same file, or the request would run again on every tick.
                    WritePrivateProfileString("NumeroCaixa" & I, "SOLICITACAO", "", PastaSat & "\ObviVikReq" & I & ".ini")
                    WritePrivateProfileString("NumeroCaixa" & I, "NUMERO CAIXA", "", PastaSat & "\ObviVikReq" & I & ".ini")
                    WritePrivateProfileString("NumeroCaixa" & I, "NUMERO PEDIDO", "", PastaSat & "\ObviVikReq" & I & ".ini")
                    WritePrivateProfileString("NumeroCaixa" & I, "CODIGO OPERADOR", "", PastaSat & "\ObviVikReq" & I & ".ini")
                    WritePrivateProfileString("NumeroCaixa" & I, "NOME OPERADOR", "", PastaSat & "\ObviVikReq" & I & ".ini")
                    WritePrivateProfileString("NumeroCaixa" & I, "SETOR VENDA", "", PastaSat & "\ObviVikReq" & I & ".ini")
                    WritePrivateProfileString("NumeroCaixa" & I, "VALOR SERVICO", "", PastaSat & "\ObviVikReq" & I & ".ini")
                    WritePrivateProfileString("NumeroCaixa" & I, "NOVO CODIGO", "", PastaSat & "\ObviVikReq" & I & ".ini")
                    WritePrivateProfileString("NumeroCaixa" & I, "SESSAO", "", PastaSat & "\ObviVikReq" & I & ".ini")
                    WritePrivateProfileString("NumeroCaixa" & I, "CODIGO ATIVACAO", "", PastaSat & "\ObviVikReq" & I & ".ini")
                    StrNumeroCaixaLog = I
                    ' The request text must match a Case exactly, including spaces and upper case;
                    ' anything else gets the error message from Case Else.
                    Select Case AlvoSolicitacao

                        Case "INUTILIZACAO NFE"
                            ' Each handled Case disables tmrOperacoes for the duration of its call
                            ' and enables it again after writing the answer; if the call throws,
                            ' the outer Catch re-enables it.
                            tmrOperacoes.Enabled = False
                            If IsNothing(NFeEmissao) Then
                                ' A new cls_nfe is created per request, because NFeEmissao is set
                                ' to Nothing after each NF-e operation below.
                                NFeEmissao = New cls_nfe
                            End If
                            ' For inutilization, NUMERO PEDIDO gives the first number, NOME
                            ' OPERADOR the last, SETOR VENDA the series, SESSAO the reason and
                            ' NOVO CODIGO the CNPJ, with CODIGO OPERADOR as the store id.
                            NFeEmissao.IdLojaCadastro = StrNumeroSerie
                            NFeEmissao.InutilizacaoInicio = StrNumeroPedido
                            NFeEmissao.InutilizacaoFinal = StrNumeroNFE
                            NFeEmissao.InutilizacaoSerie = StrOperador
                            NFeEmissao.inutilizacaoMotivo = StrDocumentoId
                            NFeEmissao.InutilizacaoCnpj = StrNovoCodigo

                            ' The result is wrapped in double quotes before writing;
                            ' GetPrivateProfileString drops one enclosing pair of quotes when
                            ' reading, so the reader gets the text with its leading and trailing
                            ' spaces kept.
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & NFeEmissao.InutilizacaoNFe & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True
                            ' Releasing the instance means no property set for this request
                            ' carries over to the next NF-e request.
                            NFeEmissao = Nothing

                        Case "CARTA CORRECAO NFE"
                            tmrOperacoes.Enabled = False
                            If IsNothing(NFeEmissao) Then
                                NFeEmissao = New cls_nfe
                            End If
                            ' Correction letters and cancellations share one mapping: NUMERO
                            ' PEDIDO is the control number, CODIGO OPERADOR the store id and NOME
                            ' OPERADOR the text stored in MotivoCancelamento.
                            NFeEmissao.NumeroControle = StrNumeroPedido
                            NFeEmissao.IdLojaCadastro = StrNumeroSerie
                            NFeEmissao.MotivoCancelamento = StrNumeroNFE

                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & NFeEmissao.CartaCorrecaoNFe & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True
                            NFeEmissao = Nothing

                        Case "CANCELAMENTO NFE"
                            tmrOperacoes.Enabled = False
                            If IsNothing(NFeEmissao) Then
                                NFeEmissao = New cls_nfe
                            End If
                            NFeEmissao.NumeroControle = StrNumeroPedido
                            NFeEmissao.IdLojaCadastro = StrNumeroSerie
                            NFeEmissao.MotivoCancelamento = StrNumeroNFE

                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & NFeEmissao.CancelarNFeNFCe & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True
                            NFeEmissao = Nothing

                        Case "EMISSAO NFE"
                            tmrOperacoes.Enabled = False
                            If IsNothing(NFeEmissao) Then
                                NFeEmissao = New cls_nfe
                            End If
                            ' Emission takes only the control number from NUMERO PEDIDO and the
                            ' store id from CODIGO OPERADOR.
                            NFeEmissao.NumeroControle = StrNumeroPedido
                            NFeEmissao.IdLojaCadastro = StrNumeroSerie

                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & NFeEmissao.GerarNFeNFCe & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True
                            NFeEmissao = Nothing

                        Case "CONSULTAR CERTIFICADO"
                            tmrOperacoes.Enabled = False

                            ' Certificate requests take no request fields; CONSULTAR CERTIFICADO
                            ' writes CertificadoConsulta's result as it is, while ATIVA
                            ' CERTIFICADO passes NFeDoc's result through RemoveAcentos first.
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & CertificadoConsulta() & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "ATIVA CERTIFICADO"
                            tmrOperacoes.Enabled = False

                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(NFeDoc.AtivaCertificado()) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True


                        Case "NFCE INUTILIZACAO"
                            tmrOperacoes.Enabled = False
                            ' Each fiscal call gets a fresh session number from GeraNumeroSesssao,
                            ' generated after the request was read, so the SESSAO key of the
                            ' request is not the session used here.
                            StrSessao = GeraNumeroSesssao()
                            ' NFC-e calls receive the session, the order from NUMERO PEDIDO, the
                            ' register number as formatted by FormataNumeroCaixa, the SETOR VENDA
                            ' value and the checked service value, in that order; the cancel and
                            ' cupom cases below take the same arguments.
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(NFeDoc.InutilizarNFe(StrSessao, StrNumeroPedido, StrNumeroCaixa, StrOperador, StrValorServico)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "NFCE CANCELAR CUPOM"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(NFeDoc.CancelarNFe(StrSessao, StrNumeroPedido, StrNumeroCaixa, StrOperador, StrValorServico)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True


                        Case "NFCE CUPOM"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(NFeDoc.GerarNFCe(StrSessao, StrNumeroPedido, StrNumeroCaixa, StrOperador, StrValorServico)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True


                        ' Answers with the fixed text ABERTO without calling any fiscal routine,
                        ' so a requester can tell that the manager is polling.
                        Case "PROGRAMA ABERTO"
                            tmrOperacoes.Enabled = False

                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """ABERTO""", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "RPS GERA SERIE"
                            tmrOperacoes.Enabled = False

                            ' RPS series and number requests use no request fields and write what
                            ' RpsGeraSerie and RpsGeraNumero return, without RemoveAcentos.
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RpsGeraSerie() & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "RPS GERA NUMERO"
                            tmrOperacoes.Enabled = False

                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RpsGeraNumero() & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "CRIAR CHAVE VINCULACAO"
                            tmrOperacoes.Enabled = False

                            ' GeraChaveVinculacaoSistema receives the NUMERO PEDIDO value as its
                            ' only input.
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & GeraChaveVinculacaoSistema(StrNumeroPedido) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "GERENCIADOR ATIVO"
                            tmrOperacoes.Enabled = False

                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & SatGerenciadorAtivo() & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True
                        Case "CONFIG PORTA"
                            tmrOperacoes.Enabled = False
                            ' Port configuration likewise takes its only input from NUMERO PEDIDO.
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatConfiguraPorta(StrNumeroPedido)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True
                        Case "CUPOM SAT"
                            tmrOperacoes.Enabled = False
                            ' A SAT sale uses the activation code loaded from gw_config_cx; the
                            ' SETOR VENDA value fills two argument positions and the NOME OPERADOR
                            ' value is passed last.
                            StrSessao = GeraNumeroSesssao()
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatEnviarDadosVenda(StrSessao, CodigoAtivacaoSat, StrNumeroPedido, StrNumeroCaixa, StrOperador, StrValorServico, StrOperador, StrNumeroNFE)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "CANCELAMENTO CUPOM SAT"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            ' Cancellation sends session, activation code, order, register and the
                            ' SETOR VENDA value; most SAT cases below send only session,
                            ' activation code and register.
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatCancelarUltimaVendaCupomDividido(StrSessao, CodigoAtivacaoSat, StrNumeroPedido, StrNumeroCaixa, StrOperador)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "TESTE FIM A FIM"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatTesteFimAFim(StrSessao, CodigoAtivacaoSat, StrNumeroCaixa)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "EXTRAIR LOG SAT"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatExtrairLogs(StrSessao, CodigoAtivacaoSat, StrNumeroCaixa)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "ATUALIZAR SAT"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatAtualizarSoftwareSAT(StrSessao, CodigoAtivacaoSat)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "TROCAR CODIGO SAT"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            ' The NOVO CODIGO value fills the two argument positions after the
                            ' literal 1.
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatTrocarCodigoDeAtivacao(StrSessao, CodigoAtivacaoSat, 1, StrNovoCodigo, StrNovoCodigo, StrNumeroCaixa)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "BLOQUEAR SAT"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatBloquearSAT(StrSessao, CodigoAtivacaoSat, StrNumeroCaixa)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "DESBLOQUEAR SAT"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatDesBloquearSAT(StrSessao, CodigoAtivacaoSat, StrNumeroCaixa)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "ASSOCIAR SOFTWARE SAT"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatAssociarAssinatura(StrSessao, CodigoAtivacaoSat, StrNumeroCaixa)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "CONSULTAR SESSAO"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            ' SESSAO from the request names the session to look up; StrSessao is
                            ' only the number of this call itself.
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatConsultarSessao(StrSessao, CodigoAtivacaoSat, StrDocumentoId, StrNumeroCaixa)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "OBTER NUMERO SERIE SAT"
                            tmrOperacoes.Enabled = False
                            ' The serial loaded from gw_config_cx is answered directly; only when
                            ' it is empty is GravaNumeroSerieEquipamento called, and then
                            ' ConfiguracaoGeral.Sat.NumeroSerie is written after an OK result,
                            ' while any other result writes an empty quoted value.
                            If ConfiguracaoGeral.Sat.NumeroSerie = "" Then
                                If GravaNumeroSerieEquipamento() = "OK" Then
                                    WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & ConfiguracaoGeral.Sat.NumeroSerie & """", PastaSat & "\ObviVikResp" & I & ".ini")
                                Else
                                    WritePrivateProfileString("NumeroCaixa" & I, "msg", """""", PastaSat & "\ObviVikResp" & I & ".ini")
                                End If
                            Else
                                WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & ConfiguracaoGeral.Sat.NumeroSerie & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            End If
                            tmrOperacoes.Enabled = True

                        Case "CONSULTA OPERACIONAL SAT"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatConsultarStatusOperacional(StrSessao, CodigoAtivacaoSat, StrNumeroCaixa)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "CONSULTA SAT"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatConsultaSat(StrSessao, StrNumeroCaixa)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "ATIVAR SAT"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            ' In homologation the activation call gets fixed literal values in the
                            ' positions where production passes CodigoAtivacaoSat, the company
                            ' CNPJ and the UF code from CodigoUfEmpresa.
                            If SatemHomologacao Then

                                WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatAtivaSat(StrSessao, 1, "123456789", "61099008000141", "11", StrNumeroCaixa)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            Else

                                WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatAtivaSat(StrSessao, 1, CodigoAtivacaoSat, MdlLicenca.CnpjEmpresa, CodigoUfEmpresa(MdlLicenca.UfEmpresa), StrNumeroCaixa)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            End If

                            tmrOperacoes.Enabled = True

                        Case "CONFIG REDE SAT"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatConfigurarInterfaceDeRede(StrSessao, CodigoAtivacaoSat, StrNumeroCaixa)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        Case "CERTIFICADO ICPBRASIL SAT"
                            tmrOperacoes.Enabled = False
                            StrSessao = GeraNumeroSesssao()
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """" & RemoveAcentos(SatComunicarCertificadoICPBRASIL(StrSessao, CodigoAtivacaoSat, StrNumeroCaixa)) & """", PastaSat & "\ObviVikResp" & I & ".ini")
                            tmrOperacoes.Enabled = True

                        ' Unknown requests are answered with an error text; the timer is not
                        ' touched because this path never disabled it, and the request was already
                        ' blanked, so it is not retried.
                        Case Else
                            WritePrivateProfileString("NumeroCaixa" & I, "msg", """ERRO PARAMETRO NAO DEFINIDO NA REQUISICAO""", PastaSat & "\ObviVikResp" & I & ".ini")


                    End Select

                End If
                I = I + 1
            Next


        Catch ex As Exception
            ' An exception ends the whole pass, so registers after the failing one wait for the
            ' next tick; re-enabling the timer keeps polling alive when the exception came after a
            ' Case disabled it.
            SatGravaLog("ERRO NA CHECAGEM DA SOLICITAÇÃO: " & ex.Message)
            tmrOperacoes.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Each tick runs a full pass over all 50 request files.
    ''' </summary>
    Private Sub tmrOperacoes_Tick(sender As Object, e As EventArgs) Handles tmrOperacoes.Tick
        ChecagemSolicitacao()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' Minimizing hides the form and shows the tray icon with a 500 ms balloon; the timers keep
    ''' running, so requests are still served while the form is hidden.
    ''' </summary>
    Private Sub frm_gerenciador_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            NotifyIcon1.Visible = True
            Me.Hide()
            NotifyIcon1.Text = "Garçom Web (Gerador de Cupom Fiscal Eletrônico)"
            NotifyIcon1.Icon = Me.Icon
            NotifyIcon1.BalloonTipText = "Gerenciador de Cupom Fiscal Eletrônico"
            NotifyIcon1.ShowBalloonTip(500)
        End If
    End Sub

    ''' <summary>
    ''' Any click on the tray icon restores the form to normal size and hides the icon again.
    ''' </summary>
    Private Sub NotifyIcon1_MouseClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseClick
        Me.Visible = True
        Me.WindowState = FormWindowState.Normal
        NotifyIcon1.Visible = False
    End Sub

End Class
