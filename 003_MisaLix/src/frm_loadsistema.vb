Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Math
Imports MySql.Data.MySqlClient
Imports NReco.PdfGenerator
Imports GwDllEstoque
Public Class frm_loadsistema
    Dim utilitario As New cls_utilitarios
    ''' <summary>
    ''' True only when Load finds a numeric MULTACESSO in Gwconfig.ini; CarregaSistema then skips
    ''' starting GwGerenciadorWeb.exe and GwImpressor.exe.
    ''' </summary>
    Private conexaoMulAcesso As Boolean = False
    ''' <summary>
    ''' Used once in CarregaSistema to load images into TempImg, then set to Nothing whether or not
    ''' that load succeeded.
    ''' </summary>
    Private produtos As New cls_produto_venda
    ''' <summary>
    ''' Drives the whole start sequence; each failed check shows a message and calls End, which
    ''' stops the process at once without closing forms normally.
    ''' </summary>
    Private Sub tmrinicio_Tick(sender As Object, e As EventArgs) Handles tmrinicio.Tick

        Try
            ' Disabled first because the message boxes below pump messages, and an enabled timer
            ' could fire again and rerun the sequence while one is open.
            tmrinicio.Enabled = False

            If File.Exists(Application.StartupPath & "\Gwlicenca.gws") = False Then
                MsgBox("Licença não encontrada,operação cancelada!", vbCritical, "Gw")
                End
            End If
            If File.Exists(Application.StartupPath & "\GwLicense.dll") = False Then
                MsgBox("Arquivo GwLicense.dll não encontrado,operação cancelada!", vbCritical, "Gw")
                End
            End If
            If File.Exists(Application.StartupPath & "\Gwconfig.ini") = False Then
                MsgBox("Arquivo de Configuração não foi encontrado,o sistema será fechado!", vbCritical, "Gw")
                End
            End If

            lblstatus.Text = "Obtendo os dados da licença Aguarde..."
            ' The labels below read NomeFantasia and ContatoEmpresa, so they are set only after
            ' this load reports success.
            If CarregaVariaveisEmpresa() = False Then
                MsgBox("Ocorreu um erro ao carregar os dados da licença operação cancelada!", vbCritical, "Gw")
                End
            End If

            lbllicenciado.Text = "Licenciado: " & NomeFantasia
            lblvencimento.Text = "Responsável: " & ContatoEmpresa

            ' Must come before the date and licence checks, since it reads the server settings and
            ' ends the program when SERVER is empty.
            CarregaVersaoServidor()

            '-----------------------verifica data do servidor e valida a identificação---------------------
            lblstatus.Text = "Validando data atual..."
            ValidaDataAtual()

            lblstatus.Text = "Verificando Mult-Empresa..."
            MultEmpresaSistema()

            lblstatus.Text = "Validando data de vencimento..."
            VerificacaoValidadeSoftware()

            lblstatus.Text = "Validando validador..."
            VerificacaoIdentificacaoSoftware()

            '-------------------------valida perifericos da empresa para pafecf-----------------------
            lblstatus.Text = "Verificando Perifêricos..."
            VerificacaoLicencaPerifericos()
            lblstatus.Text = "Config interno..."
            ObtemSenhaMasterSistema()
            CarregaSistema()

        Catch ex As Exception
            ' Any exception in the chain, including inside CarregaSistema, skips every later step,
            ' so the login fields enabled at the end of CarregaSistema are never reached.
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)

        End Try

    End Sub

    ''' <summary>
    ''' The start's steps between the licence's data and its checks, run by the timer: the version of
    ''' MeltaNoNet.exe beside this program and the server from Gwconfig.ini.
    ''' </summary>
    Private Sub CarregaVersaoServidor()
            Dim Vervoo As FileVersionInfo
            Vervoo = FileVersionInfo.GetVersionInfo(Application.StartupPath & "\MeltaNoNet.exe")
            lblversao.Text = "Gestor Web Versão: " & Vervoo.FileMajorPart & "." & Vervoo.FileMinorPart
            lblversao.Text = "Guardião Web Versão: " & Vervoo.FileMajorPart & "." & Vervoo.FileMinorPart
            ' The global keeps the final label text: file version 4.7 gives "Guardião Web Versão:
            ' 4.7", and VersaoSistema becomes "4.7", which CarregaSistema compares with gw_versao.
            NomeVersaoGw = lblversao.Text
            '4.7 em diante
            ConfiguracaoSistema.DadosConfig.VersaoSistema = Vervoo.FileMajorPart & "." & Vervoo.FileMinorPart

            ' The default "" means a missing key reads as empty, so a missing SERVER key ends the
            ' program just like an empty one.
            ServidorBancoGw = LeArquivoINI("", "SERVIDOR", "SERVER", "")
            UsuarioBancoGw = LeArquivoINI("", "SERVIDOR", "USUARIO", "")
            SenhaBancoGw = LeArquivoINI("", "SERVIDOR", "SENHA", "")

            If ServidorBancoGw = "" Then
                MsgBox("Servidor não configurado,operação cancelada!", vbCritical, "Gw")
                End
            End If

            ' These four values are fixed on every start, whatever the config file holds.
            ClassificacaoEmpresa = "RESTAURANTE"
            MediaCompra = "6"
            AlicotaEmpresa = "0"
            PortaWamp = "80"
    End Sub

    ''' <summary>
    ''' The start's steps after the licence, run by the timer: the folders, the logo, the update check,
    ''' the settings and the stores, then the login fields enabled. The timer's Catch logs what fails here.
    ''' </summary>
    Private Sub CarregaSistema()
            ' The folders are created before cleaning so LimpaDiretorio always gets an existing
            ' path; a failed clean only shows a message and start-up continues.
            If Directory.Exists(Application.StartupPath & "\TempImg") = False Then
                Directory.CreateDirectory(Application.StartupPath & "\TempImg")

            End If

            If Directory.Exists(Application.StartupPath & "\TempImg\Ecommerce") = False Then
                Directory.CreateDirectory(Application.StartupPath & "\TempImg\Ecommerce")
            End If
            '
            Try
                utilitario.ArquivoPasta.LimpaDiretorio(Application.StartupPath & "\TempImg")
                utilitario.ArquivoPasta.LimpaDiretorio(Application.StartupPath & "\TempImg\Ecommerce")
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Gw")
            End Try

            ' Removing the old logo first means a failed download leaves no stale image for this
            ' store.
            If File.Exists(Application.StartupPath & "\TempImg\" & Idloja & ".jpg") = True Then
                File.Delete(Application.StartupPath & "\TempImg\" & Idloja & ".jpg")
            End If
            '
            BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & Idloja & ".jpg", "\" & Idloja & ".jpg", Application.StartupPath & "\TempImg")
            Try
                produtos.CarregaImagensDiretorioTemporario()
                produtos = Nothing
            Catch ex As Exception
                produtos = Nothing
                MsgBox(ex.Message, vbCritical, "Gw")
            End Try

            If Directory.Exists(Application.StartupPath & "\Bilheteiro") = False Then
                Directory.CreateDirectory(Application.StartupPath & "\Bilheteiro")

            End If
            If Directory.Exists(Application.StartupPath & "\Bilheteiro\Ingresso") = False Then
                Directory.CreateDirectory(Application.StartupPath & "\Bilheteiro\Ingresso")

            End If
            If Directory.Exists(Application.StartupPath & "\Bilheteiro\Img") = False Then
                Directory.CreateDirectory(Application.StartupPath & "\Bilheteiro\Img")

            End If
            Dim RetornoSistema As String = ""
            ' Sql and RsTabela are shared globals: RealizaConecaoMysql runs the query and leaves
            ' the reader in RsTabela, and only the first row is read.
            Sql = "select dados from gw_dados"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows = True Then
                RsTabela.Read()
                If RsTabela("dados") <> "" Then
                    ' The flag becomes "1" only when the decrypted column equals the fixed value;
                    ' no row, an empty column or any other value gives "0".
                    If EncryptString("KEY", CStr(RsTabela("dados")), 2) = "P9X2X5Z8" Then
                        IntegracaoSistemaGw = "1"
                        ConfiguracaoSistema.DadosGw.LicencaControleGw = True
                    Else
                        IntegracaoSistemaGw = "0"
                        ConfiguracaoSistema.DadosGw.LicencaControleGw = False
                    End If
                Else
                    IntegracaoSistemaGw = "0"
                    ConfiguracaoSistema.DadosGw.LicencaControleGw = False
                End If
            Else
                IntegracaoSistemaGw = "0"
                ConfiguracaoSistema.DadosGw.LicencaControleGw = False
            End If
            ' The shared reader is closed after every branch above, before the next query.
            RsTabela.Close()
            Dim dt_versao As New DataTable
            dt_versao = RealizaConecaoMysqlDataTable("select * from gw_versao")
            ' Only the first gw_versao row counts. Any text difference triggers the prompt, even
            ' an older server version: "4.8" against "4.7" asks, and so does "4.70" against "4.7".
            If dt_versao.Rows.Count > 0 Then
                If dt_versao.Rows(0).Item("versao_sistema") <> "" And ConfiguracaoSistema.DadosConfig.VersaoSistema <> "" Then
                    'verifica a nova versão se tem atualização
                    If dt_versao.Rows(0).Item("versao_sistema") <> ConfiguracaoSistema.DadosConfig.VersaoSistema Then
                        ' No is the default button, so pressing Enter skips the update and
                        ' start-up continues.
                        If MsgBox("Existe uma atualização disponível, Você deseja atualizar o sistema agora?" & vbCrLf & "Versão Atual: " & dt_versao.Rows(0).Item("versao_sistema") & "  Data: " & dt_versao.Rows(0).Item("datahora") & vbCrLf & "Sua Versão: " & ConfiguracaoSistema.DadosConfig.VersaoSistema, vbYesNo + vbDefaultButton2, "Atualização") = vbYes Then
                            If File.Exists(Application.StartupPath & "\GwUpdate.exe") = True Then
                                ' Writes MASTER=MASTER into the SERVIDOR section of Gwconfig.ini,
                                ' then starts the updater and ends this program. If the updater is
                                ' missing, start-up simply continues.
                                WritePrivateProfileString("SERVIDOR", "MASTER", "MASTER", Application.StartupPath & "\Gwconfig.ini")
                                Shell(Application.StartupPath & "\GwUpdate.exe", AppWinStyle.NormalFocus)
                                End
                            Else
                                MsgBox("Não foi possível localizar o programa de atualização, não é possível atualizar sua estação neste momento!", vbCritical, "Gw")

                            End If

                        End If
                    End If
                End If
            End If
            ' Both endpoints are set before CarregaConfiguracaoDadosSistema runs below.
            ConfiguracaoSistema.DadosConfig.ProvedorGwMobile = "http://portal.example/mobile/gerenciador/pedido"
            ConfiguracaoSistema.DadosConfig.LinkEcommerce = "http://www.portal.example/ecommerce/index.html?"

            Try
                ' The current store id is passed to the utility object before it loads the system
                ' settings, and a failure there only shows a message.
                utilitario.IdlojaCadastro = Idloja
                utilitario.CarregaConfiguracaoDadosSistema()
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Gw")
            End Try

            marqueeProgressBarControl1.Visible = False
            ' The width text is converted back to a number for the comparison: 1024 shows the
            ' resolution warning, and 1366 shows the login prompt.
            If My.Computer.Screen.Bounds.Width.ToString <= 1024 Then
                lblstatus.Text = "(Sua Resolução é " & My.Computer.Screen.Bounds.Width.ToString & " o Recomendável é igual ou superior a 1280px)"
            Else
                lblstatus.Text = "Confirmação de operador e senha"
            End If
            '---------------iniciar gwgerenciadorweb------------------
            Dim ProcessaEcfItens As New Process
            ' Shell starts each companion minimized and does not wait for it; in multi-access mode
            ' neither is started.
            If File.Exists(Application.StartupPath & "\GwGerenciadorWeb.exe") = True Then
                If conexaoMulAcesso = False Then
                    Shell(Application.StartupPath & "\GwGerenciadorWeb.exe", AppWinStyle.MinimizedNoFocus)
                End If

            End If

            If File.Exists(Application.StartupPath & "\GwImpressor.exe") = True Then
                If conexaoMulAcesso = False Then
                    Shell(Application.StartupPath & "\GwImpressor.exe", AppWinStyle.MinimizedNoFocus)
                End If

            End If
            InseriUnidadesPadrao()
            ' The warning dialog is modal: 4 days left shows it, 5 does not.
            If ConfiguracaoSistema.DadosLicenca.DiasVencimentoSoftware < 5 Then
                frm_aviso_vencimento.ShowDialog()

            End If
            Try
                ' A failure only shows a message, and the lookup below still binds whatever
                ' LojasEmpresa holds.
                CarregaLojasAtendimento()
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Gw")

            End Try
            ' The columns shown are id, Fantasia and Razao Social; the value is the id and the
            ' text is Fantasia.
            cboEmpresas.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", 50, "id"))
            cboEmpresas.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Fantasia", 300, "Fantasia"))
            cboEmpresas.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Razao Social", 300, "Razao Social"))
            cboEmpresas.Properties.ValueMember = "id"
            cboEmpresas.Properties.DisplayMember = "Fantasia"
            lblTextoEmpresa.Visible = True
            cboEmpresas.Visible = True

            cboEmpresas.Properties.DataSource = LojasEmpresa
            ' Shown when the edit value matches no row, so the licence name still appears.
            cboEmpresas.Properties.NullText = NomeFantasia
            ' Setting the value can raise EditValueChanged, which runs SelecionaEmpresa and
            ' reloads the store globals from the matching row.
            cboEmpresas.EditValue = Idloja

            ' The combo is enabled only when there is more than one store and is left as it is
            ' otherwise.
            If LojasEmpresa.Rows.Count > 1 Then
                cboEmpresas.Enabled = True
            End If
            ' Enabled last, so login is possible only once the whole start sequence has finished
            ' without an exception.
            txtsenha.Enabled = True
            txtoperador.Enabled = True
            txtoperador.Focus()
    End Sub

    ''' <summary>
    ''' Ends the process only on Yes; No returns to the screen unchanged.
    ''' </summary>
    Private Sub VoltaTela()
        If MsgBox("Você confirma a finalização do sistema?", vbQuestion + vbYesNo, "Gw") = vbYes Then
            End
        End If
    End Sub

    Private Sub frm_loadsistema_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

    End Sub

    ''' <summary>
    ''' With a non-numeric or missing MULTACESSO, any other process with the same name ends this
    ''' one. Two running copies give a length of 2, so the newer copy exits.
    ''' </summary>
    Private Sub frm_loadsistema_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            Dim MultAcesso As String
            MultAcesso = LeArquivoINI("", "SERVIDOR", "MULTACESSO", "")
            If Not IsNumeric(MultAcesso) Then
                Dim remoteProcesses() As Process
                Dim blnRemoteAvailable As Boolean
                remoteProcesses = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
                blnRemoteAvailable = remoteProcesses.Length > 1
                ''Tratamento caso já exista uma instancia do programa em execução
                If blnRemoteAvailable Then
                    End
                End If
            Else
                conexaoMulAcesso = True
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Clears both login fields and puts the cursor back on the operator code.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs)

        txtoperador.Text = ""
        txtsenha.Text = ""
        txtoperador.Focus()

    End Sub

    ''' <summary>
    ''' Called after a denied login so the operator retypes both fields.
    ''' </summary>
    Private Sub NovoCampo()

        txtoperador.Text = ""
        txtsenha.Text = ""
        txtoperador.Focus()

    End Sub

    ''' <summary>
    ''' Single quotes are removed and the cleaned text is written back into the boxes: "ab'c"
    ''' becomes "abc". The empty checks run after this, so a field holding only quotes counts as
    ''' empty.
    ''' </summary>
    Private Sub VerificaSenha()

        Try

            txtoperador.Text = Replace(txtoperador.Text, "'", "")
            txtsenha.Text = Replace(txtsenha.Text, "'", "")
            If txtoperador.Text = "" Then
                MsgBox("Necessário informar o código do operador!", vbCritical, "Gw")
                txtoperador.Focus()
                Exit Sub
            End If

            If txtsenha.Text = "" Then
                MsgBox("Necessário informar a senha!", vbCritical, "Gw")
                txtsenha.Focus()
                Exit Sub
            End If

            ' On success, e-mail data loads before the main screen opens.
            If ValidaOperadorSistema(txtoperador.Text, txtsenha.Text, "") = False Then
                MsgBox("Acesso negado,operação cancelada!", vbCritical, "Gw")
                NovoCampo()
            Else
                'resumos para o gestor e busca de e-mail 
                CarregaInformacoesEmail()

                ' This form is only hidden, so it stays loaded behind the main screen, and the main
                ' screen stays the one shown again by a login after a log-off.
                form_principal_acesso.Show()
                Me.Hide()

            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub


    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        VerificaSenha()
    End Sub

    ''' <summary>
    ''' Enter in the password box submits the login.
    ''' </summary>
    Private Sub txtsenha_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsenha.KeyDown
        If e.KeyCode = Keys.Enter Then
            VerificaSenha()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the operator box sends TAB, moving focus to the next control in tab order, normally
    ''' the password.
    ''' </summary>
    Private Sub txtoperador_KeyDown(sender As Object, e As KeyEventArgs) Handles txtoperador.KeyDown

        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

    End Sub

    ''' <summary>
    ''' Asks to close the program, like Escape and the close picture.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs)
        VoltaTela()
    End Sub

    ''' <summary>
    ''' Seeds defaults. The six units (upper bound 5) are inserted only when no non-deleted unit
    ''' exists, so one existing unit stops all six. tipo_qtd is stored as "0" for whole-only units
    ''' and "1" for fractional ones.
    ''' </summary>
    Sub InseriUnidadesPadrao()
        Try
            Dim dt_unid As New DataTable
            Dim Unidades(5) As String
            Dim Descricao(5) As String
            Dim tipo_qtd(5) As String

            Unidades(0) = "UN"
            Descricao(0) = "SOMENTE PRODUTO INTEIRO"
            tipo_qtd(0) = 0

            Unidades(1) = "CX"
            Descricao(1) = "COMPRA EM CAIXA"
            tipo_qtd(1) = 0

            Unidades(2) = "KG"
            Descricao(2) = "PERMITIDO VENDA FRACIONADA"
            tipo_qtd(2) = 1

            Unidades(3) = "GR"
            Descricao(3) = "PERMITIDO VENDA FRACIONADA"
            tipo_qtd(3) = 1

            Unidades(4) = "LT"
            Descricao(4) = "PERMITIDO VENDA FRACIONADA"
            tipo_qtd(4) = 1

            Unidades(5) = "ML"
            Descricao(5) = "PERMITIDO VENDA FRACIONADA"
            tipo_qtd(5) = 1


            dt_unid = RealizaConecaoMysqlDataTable("select id,unidade,descricao,tipo_qtd from gw_estoque_unidade where excluido=0 order by id")
            If dt_unid.Rows.Count > 0 Then
            Else
                For i As Integer = 0 To 5
                    ' Each insert goes through the data-table helper and is recorded under
                    ' operator 9999 "USUARIO MASTER" with the current MySQL time.
                    RealizaConecaoMysqlDataTable("insert into gw_estoque_unidade (idloja,numero_caixa,codigo_operador,nome_operador,datahora,unidade,descricao, tipo_qtd) values ('" & Idloja & "','" & NumeroCaixa & "','" & "9999" & "','" & "USUARIO MASTER" & "','" & ObterDataHoraPadraoMysql() & "','" & Unidades(i) & "','" & Descricao(i) & "','" & tipo_qtd(i) & "')")
                Next
            End If
            dt_unid = Nothing
            ' For each store in gw_empresasatende, a principal sector "ESTOQUE CENTRAL" is added
            ' only when the store has no active, non-deleted principal sector.
            dt_unid = RealizaConecaoMysqlDataTable("select idloja from gw_empresasatende order by idloja asc")
            If dt_unid.Rows.Count > 0 Then
                For i0 As Integer = 0 To dt_unid.Rows.Count - 1
                    Dim dt_setor_estoque As New DataTable
                    ' "Idloja" finds the selected idloja column because DataTable column lookup by
                    ' name ignores case when no other column's name differs only by case.
                    dt_setor_estoque = RealizaConecaoMysqlDataTable("select descricao from gw_setores_estoque where excluido=0 and desativado = 0 and principal = 1 and idloja = '" & dt_unid.Rows(i0).Item("Idloja") & "' order by id")
                    If dt_setor_estoque.Rows.Count > 0 Then
                    Else
                        RealizaConecaoMysqlDataTable("insert into gw_setores_estoque (idloja,descricao, datahora, codigo_operador, nome_operador, principal) values ('" & dt_unid.Rows(i0).Item("Idloja") & "','" & "ESTOQUE CENTRAL" & "','" & ObterDataHoraPadraoMysql() & "','" & "9999" & "','" & "USUARIO MASTER" & "','" & "1" & "')")
                    End If
                Next
            End If
        Catch ex As Exception
            ' One failed query stops the remaining seeding and is only logged.
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Runs on user picks and on the start-up assignment in CarregaSistema.
    ''' </summary>
    Private Sub cboEmpresas_EditValueChanged(sender As Object, e As EventArgs) Handles cboEmpresas.EditValueChanged
        Call SelecionaEmpresa()
    End Sub

    ''' <summary>
    ''' Copies the chosen row into the shared store globals by column position, with DBNull becoming
    ''' "". Position 0 gives Idloja and 19 gives LatLongEmpresa, so reordering LojasEmpresa's
    ''' columns would mix them up.
    ''' </summary>
    Sub SelecionaEmpresa()
        Try
            If cboEmpresas.Text <> "" Then
                Dim ds() As DataRow
                ' The filter compares id with the edit value as a number: a value of 3 selects the
                ' row where id = 3.
                ds = LojasEmpresa.Select("id = " & cboEmpresas.EditValue & "")
                If ds.Length > 0 Then
                    Idloja = IIf(IsDBNull(ds(0).ItemArray(0)), "", ds(0).ItemArray(0))
                    ' The stock-sector store follows the selected store.
                    FormSetorEstoqueLoja = Idloja
                    RazaoSocial = IIf(IsDBNull(ds(0).ItemArray(1)), "", ds(0).ItemArray(1))
                    NomeFantasia = IIf(IsDBNull(ds(0).ItemArray(2)), "", ds(0).ItemArray(2))
                    CepEmpresa = IIf(IsDBNull(ds(0).ItemArray(3)), "", ds(0).ItemArray(3))
                    EnderecoEmpresa = IIf(IsDBNull(ds(0).ItemArray(4)), "", ds(0).ItemArray(4))
                    NumeroEmpresa = IIf(IsDBNull(ds(0).ItemArray(5)), "", ds(0).ItemArray(5))
                    ComplementoEmpresa = IIf(IsDBNull(ds(0).ItemArray(6)), "", ds(0).ItemArray(6))
                    ReferenciaEmpresa = IIf(IsDBNull(ds(0).ItemArray(7)), "", ds(0).ItemArray(7))
                    BairroEmpresa = IIf(IsDBNull(ds(0).ItemArray(8)), "", ds(0).ItemArray(8))
                    CidadeEmpresa = IIf(IsDBNull(ds(0).ItemArray(9)), "", ds(0).ItemArray(9))
                    EstadoEmpresa = IIf(IsDBNull(ds(0).ItemArray(10)), "", ds(0).ItemArray(10))
                    UfEmpresa = IIf(IsDBNull(ds(0).ItemArray(11)), "", ds(0).ItemArray(11))
                    ContatoEmpresa = IIf(IsDBNull(ds(0).ItemArray(12)), "", ds(0).ItemArray(12))
                    TelefoneEmpresa = IIf(IsDBNull(ds(0).ItemArray(13)), "", ds(0).ItemArray(13))
                    CelularEmpresa = IIf(IsDBNull(ds(0).ItemArray(14)), "", ds(0).ItemArray(14))
                    EmailAdministrativo = IIf(IsDBNull(ds(0).ItemArray(15)), "", ds(0).ItemArray(15))
                    SiteEmpresa = IIf(IsDBNull(ds(0).ItemArray(16)), "", ds(0).ItemArray(16))
                    IeEmpresa = IIf(IsDBNull(ds(0).ItemArray(17)), "", ds(0).ItemArray(17))
                    CnpjEmpresa = IIf(IsDBNull(ds(0).ItemArray(18)), "", ds(0).ItemArray(18))
                    LatLongEmpresa = IIf(IsDBNull(ds(0).ItemArray(19)), "", ds(0).ItemArray(19))
                Else
                    MsgBox("Loja Não cadastrada favor entrar em contato com o adminstrador.", vbCritical, "Gw")
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Confirms the login like Enter in the password box.
    ''' </summary>
    Private Sub pciConfirma_Click(sender As Object, e As EventArgs) Handles pciConfirma.Click
        VerificaSenha()
    End Sub

    ''' <summary>
    ''' Asks to close the program.
    ''' </summary>
    Private Sub pctFechar_Click(sender As Object, e As EventArgs) Handles pctFechar.Click
        Call VoltaTela()
    End Sub
End Class
