' Runs the operator registration form: it fills the lookup combos and grids at startup, loads an
' operator into the editors when a numeric code is typed, and sends toolbar buttons and function
' keys to Novo, Gravar, Excluir and Voltar. Operator data goes through the shared
' cadastroOperadores object and contact data through cadastroContato. These objects hold their
' settings between calls, so each method sets the store id (and, for contacts, the operator code
' and sector) before calling their loaders. Editing the code box clears the form and, for a
' numeric code, reloads the operator and its contact grid. Most handlers filter typed characters,
' and most pass exceptions to GravaErroGeral.
Partial Public Class frm_cadastro_operadores
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebinds the contact grid to the current operator's contacts. The store id, the operator code
    ''' and the Operadores sector are set on the shared cadastroContato object before
    ''' CarregaInformacoesContatoCompleto runs, then the view's display options are applied.
    ''' </summary>
    Private Sub CarregaInformacoesGridContatoOperadores(ByVal codigoOperador As Double)
        Try
            ' Unbinding first means that if the load below throws, the grid stays empty instead of
            ' still showing the previous operator's contacts.
            grdControlContatosOperadores.DataSource = Nothing
            cadastroContato.IdLojaCadastro = mdllicenca.Idloja
            cadastroContato.IdSetorCadastro = txtCodigoOperador.Text
            cadastroContato.Setor = SetorCadastroContatos.Operadores
            grdControlContatosOperadores.DataSource = cadastroContato.CarregaInformacoesContatoCompleto()
            'GRID
            grdViewContatosOperadores.BestFitColumns()
            grdViewContatosOperadores.OptionsView.ShowAutoFilterRow = True
            grdViewContatosOperadores.OptionsView.RowAutoHeight = True
            grdViewContatosOperadores.OptionsView.ShowGroupPanel = False
            grdViewContatosOperadores.OptionsView.ColumnAutoWidth = False
            grdViewContatosOperadores.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Fills every lookup combo once during Load. The store id is set on both helper objects before
    ''' any of their loaders run.
    ''' </summary>
    Private Sub CarregaCombos()
        Try
            'PESSOA/PERFIL
            cadastroOperadores.IdLojaCadastro = mdllicenca.Idloja
            cadastroContato.IdLojaCadastro = mdllicenca.Idloja
            Utilitarios.CarregaEstadosCombo(cboEstadoOperador)
            Utilitarios.CarregaPerfisCombo(cboPerfilOperador)
            cadastroOperadores.CarregaSetorCombo(cboSetorOperador)
            cadastroOperadores.CarregaComissaoOrcamentoCombo(cboComissaoOrcamento)
            cadastroContato.CarregaTipoContatoCombo(cboTipoContato)
            'FIM/PESSOA/PERFIL

            'CONTATO
            cadastroContato.CarregaTipoContatoCombo(cboCargoOperador)

            ' The connection types are fixed in code. Clearing the list first keeps a second call
            ' from duplicating the entries, and FIXO is preselected.
            cboConexao.Properties.Items.Clear()
            cboConexao.Properties.Items.Add("FIXO")
            cboConexao.Properties.Items.Add("CELULAR")
            cboConexao.Properties.Items.Add("RÁDIO")
            cboConexao.Text = "FIXO"
            'FIM/CONTATO

            'PESQUISA
            cadastroOperadores.CarregaOpcoesProcura(cboOpcaoPesquisaOperador)
            ' The first search option becomes the default.
            cboOpcaoPesquisaOperador.SelectedIndex = 0
            'FIM/PESQUISA
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the operator record into the editors when CarregaInformacoesVeriavel returns True.
    ''' Otherwise it clears the fields and the contact grid, so data from a previously shown
    ''' operator never stays on screen for a code that was not found.
    ''' </summary>
    Private Sub CarregaInformacoesOperadores(ByVal codigoOperador As Double)
        Try
            cadastroOperadores.IdLojaCadastro = mdllicenca.Idloja
            cadastroOperadores.CodigoOperador = txtCodigoOperador.text
            If cadastroOperadores.CarregaInformacoesVeriavel() = True Then
                ' Writing the code back can raise txtCodigoOperador_EditValueChanged again if the
                ' stored text differs from what was typed, which clears and reloads the form.
                txtCodigoOperador.Text = cadastroOperadores.CodigoOperador
                txtNomeOperador.Text = cadastroOperadores.NomeOperador
                txtSobreNomeOperador.Text = cadastroOperadores.Sobrenome
                chkDesabilitado.Checked = cadastroOperadores.Desabilitado
                txtCEPOperador.Text = cadastroOperadores.CEPOperador
                txtEnderecoOperador.Text = cadastroOperadores.EnderecoOperador
                txtNumeroOperador.Text = cadastroOperadores.NumeroOperador
                txtComplementoOperador.Text = cadastroOperadores.ComplementoOperador
                txtBairroOperador.Text = cadastroOperadores.BairroOperador
                txtCidadeOperador.Text = cadastroOperadores.CidadeOperador
                cboEstadoOperador.Text = cadastroOperadores.EstadoOperador
                cboPerfilOperador.Text = cadastroOperadores.PerfilOperado
                cboSetorOperador.Text = cadastroOperadores.SetorOperador
                cboComissaoOrcamento.Text = cadastroOperadores.ComissaoOrcamento
                txtPontosOperador.Text = cadastroOperadores.PontosOperador
                txtObservacao.Text = cadastroOperadores.Observacao

                txtPlano1.Text = cadastroOperadores.Plano1Despesa
                txtPlano2.Text = cadastroOperadores.Plano2Despesa
                txtPlano3.Text = cadastroOperadores.Plano3Despesa
                txtPlano4.Text = cadastroOperadores.Plano4Despesa

                txtCPFOperadores.Text = cadastroOperadores.Cpf
                txtRGOperadores.Text = cadastroOperadores.RGOperadores
                txtCNHOperadores.Text = cadastroOperadores.CNHOperadores
                txtCarteiraProfissionalOperadores.Text = cadastroOperadores.CarteiraProfissionalOperadores
                cboCargoOperador.Text = cadastroOperadores.CargoOperador
                txtSalarioProlaboreOperador.Text = cadastroOperadores.SalarioProlaboreOperador
                ' The date editors receive the stored value through EditValue rather than as text.
                dtpDataNascimento.EditValue = cadastroOperadores.DataNascimento
                dtpAdmissao.EditValue = cadastroOperadores.Admissao
                dtpDemissao.EditValue = cadastroOperadores.Demissao


                'PESSOA/PERFIL
                CarregaInformacoesGridContatoOperadores(txtCodigoOperador.text)
                'FIM/PESSOA/PERFIL
            Else
                ' LimpaCampos(False) leaves the typed code in place, so the user can keep typing a
                ' different code.
                LimpaCampos(False)
                grdControlContatosOperadores.DataSource = Nothing
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Puts one contact's values into the contact editors. The grid KeyUp handler calls it with the
    ''' focused row's columns, so the user can review or reuse that contact.
    ''' </summary>
    Private Sub RecarregaContatos(ByVal tipoContato As String, ByVal ddd As String, ByVal telefone As String, ByVal email As String, ByVal redeSocial As String)
        Try
            cboTipoContato.Text = tipoContato
            txtDDContatoOperador.Text = ddd
            txtTelefoneOperador.Text = telefone
            txtEmailOperador.Text = email
            txtRedeSocialContato.Text = redeSocial
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the text of cboTipoContato to gw_tipo_telefone when no non-deleted row for this store
    ''' already has that type. The inserted value is uppercased and trimmed, so " celular " is
    ''' stored as "CELULAR".
    ''' </summary>
    Private Sub GravarTipo()
        Try
            Dim dtTelefoneTipo As New DataTable

            ' An empty type is skipped, and nothing is recorded.
            If (cboTipoContato.Text <> "") Then
                'Grava Tipo
                dtTelefoneTipo = RealizaConecaoMysqlDataTable("select * from gw_tipo_telefone where excluido = 0 and idloja = '" & mdllicenca.Idloja & "' and tipo_contato = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(cboTipoContato.Text) & "'")
                If (dtTelefoneTipo.Rows.Count = 0) Then
                    ' The insert goes through the same query helper, and its returned table is
                    ' discarded. It records the store, the current timestamp, and the code and
                    ' name of the user who opened the session.
                    RealizaConecaoMysqlDataTable("INSERT INTO gw_tipo_telefone (Idloja, datahora, codigo_operador, nome_operador, tipo_contato) " &
                                      "VALUES ('" & mdllicenca.Idloja & "','" & ObterDataHoraPadraoMysql() & "', " &
                                      "'" & CodigoUsuarioAbertura & "', " &
                                      "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura) & "', " &
                                      "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Trim(RemoveAcentos(UCase(cboTipoContato.Text)))) & "')")
                End If
                dtTelefoneTipo = Nothing
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the SMTP settings of the gw_contatos_gerais row with the given id for the current
    ''' store, excluding deleted rows. If no row matches, the editors keep their previous contents.
    ''' </summary>
    Private Sub CarregaInformaçõesEmail(ByVal vId As Double)
        Try
            Dim dtInformacaoEmail As New DataTable

            dtInformacaoEmail = RealizaConecaoMysqlDataTable("SELECT email_smtp, " &
            "email_senha, " &
            "email_porta, " &
            "email_requer_autenticacao " &
            "FROM gw_contatos_gerais " &
            "WHERE excluido = 0 " &
            "AND idloja = '" & mdllicenca.Idloja & "' " &
            "AND id = '" & vId & "'")

            If (dtInformacaoEmail.Rows.Count > 0) Then
                ' A NULL column makes the assignment throw. The Catch then logs it, and the
                ' remaining fields stay unfilled.
                txtSmtp.Text = dtInformacaoEmail.Rows(0)("email_smtp")
                txtSenha.Text = dtInformacaoEmail.Rows(0)("email_senha")
                txtPorta.Text = dtInformacaoEmail.Rows(0)("email_porta")
                ' The column value is converted to Boolean, so 0 gives False and any non-zero
                ' value gives True.
                chkRequerAutenticacao.Checked = dtInformacaoEmail.Rows(0)("email_requer_autenticacao")
            End If
            dtInformacaoEmail = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation only when the form holds data: a numeric code, a name or a surname.
    ''' For example, code "12" with empty names asks first, while an empty form or a code such as
    ''' "abc" with no names closes at once.
    ''' </summary>
    Private Sub Voltar()
        Try
            If (IsNumeric(txtCodigoOperador.Text) = True) Or (txtNomeOperador.Text <> "") Or (txtSobreNomeOperador.Text <> "") Or (IsNumeric(txtCodigoOperador.Text) = True And txtNomeOperador.Text <> "" And txtSobreNomeOperador.Text <> "") Then
                ' "No" is the default, so a stray Enter keeps the form open.
                If MsgBox("Deseja realmente fechar esse formulário ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Nothing) = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub btnNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub
    Private Sub btnGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar(False, False)
    End Sub
    Private Sub btnExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir(False)
    End Sub
    Private Sub btnSenha_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSenha.ItemClick
        Try
            ' A password can only be generated for a numeric operator code.
            If IsNumeric(txtCodigoOperador.Text) = False Then
                MsgBox("Favor informar o código do Operador, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                ' The Pessoa/Perfil tab is selected first so that the code box is visible when it
                ' takes the focus.
                Tab_Operadores.SelectedTabPage = Aba_Pessoa_Perfil
                txtCodigoOperador.Focus()
                Exit Sub
            End If
            frm_geracao_senha.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub btnVoltar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub
    Private Sub frm_cadastro_operadores_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try
            ' Each typed character passes through RemoveAcentos. Convert.ToChar needs a result of
            ' exactly one character; any other length throws, the error is logged, and the key is
            ' left unchanged.
            e.KeyChar = Convert.ToChar(RemoveAcentos(Convert.ToString(e.KeyChar)))
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub frm_cadastro_operadores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Fields are cleared before the combos and grids load. Grid structures are created
            ' before their data is bound.
            LimpaCampos(True)
            CarregaCombos()

            'Carrega Estrutura Grid Operadores
            CriaEstruturaGriOperadores()

            'Carrega Informações Grid Operadores
            CarregaInformacoesGridOperadores()

            'Inicializamdo estrutura do grid de contatos para telefone
            CriaEstruturaGridContato()

            'Retorna para aba principal
            Tab_Operadores.SelectedTabPage = Aba_Pessoa_Perfil

            ' Startup ends with the caret in the code box, so the user can type a code right away.
            txtCodigoOperador.Select()
            lblEmpresa.Caption = mdllicenca.NomeFantasia
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub frm_cadastro_operadores_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If (e.KeyValue = Keys.F5) Then  'Botao Gravar
                Gravar(False, False)
            ElseIf (e.KeyValue = Keys.F3) Then  'Botao Novo
                Novo()
            ElseIf (e.KeyValue = Keys.Escape) Then  'Botao Voltar Tela Inicial
                Voltar()
            ElseIf (e.KeyValue = Keys.F8) Then
                Excluir(False)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtCodigoOperador_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoOperador.KeyPress
        Try
            ' The returned character replaces the typed one, so this box accepts only what
            ' SomenteNumeros lets through. The same pattern repeats for CEP, points, CPF, RG and
            ' work-card fields.
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtCEPOperador_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCEPOperador.KeyDown
        ' Enter starts a postal-code lookup only when the field has exactly 8 characters, tagged
        ' with this form's origin name. Any other length, for example "1234567", clears the
        ' address fields so an address from an earlier lookup does not remain.
        If (e.KeyCode = Keys.Enter) Then
            If (txtCEPOperador.Text.Length = 8) Then
                ConsultaCep(txtCEPOperador.Text, "FORM OPERADORES")
            Else
                txtEnderecoOperador.Text = ""
                txtNumeroOperador.Text = ""
                txtComplementoOperador.Text = ""
                txtBairroOperador.Text = ""
                txtCidadeOperador.Text = ""
                cboEstadoOperador.Text = ""
            End If
        End If
    End Sub
    Private Sub txtCEPOperador_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCEPOperador.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtPontosOperador_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPontosOperador.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtCPFOperadores_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtCPFOperadores.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtRGOperadores_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtRGOperadores.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtCarteiraProfissionalOperadores_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtCarteiraProfissionalOperadores.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtSalarioProlaboreOperador_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtSalarioProlaboreOperador.KeyPress
        Try
            ' The current text is passed along with the key, so the typed character can be judged
            ' against what is already in the field.
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtSalarioProlaboreOperador.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    'BOTOES PESSOA/PERFIL
    Private Sub btnAdicionarContato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicionarContato.Click
        ' The contact type is registered in gw_tipo_telefone before the save, so the type exists
        ' by the time Gravar(True, False) stores the contact.
        GravarTipo()
        Gravar(True, False)
    End Sub
    ''' <summary>
    ''' Every change clears the form first, and only a numeric code triggers a lookup. Typing "12"
    ''' one key at a time therefore looks up operator 1 and then operator 12.
    ''' </summary>
    Private Sub txtCodigoOperador_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoOperador.EditValueChanged
        Try
            LimpaCampos(False)
            If IsNumeric(txtCodigoOperador.Text) Then
                CarregaInformacoesOperadores(txtCodigoOperador.Text)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Moving through the contact grid with the keyboard copies the focused row into the contact
    ''' editors. The column names here must match those returned by
    ''' CarregaInformacoesContatoCompleto; a missing column throws and is logged.
    ''' </summary>
    Private Sub grdContatosOperadores_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlContatosOperadores.KeyUp
        Try
            If (grdViewContatosOperadores.RowCount > 0) Then
                Dim row As DataRow = grdViewContatosOperadores.GetFocusedDataRow()
                If Not IsNothing(row) Then
                    RecarregaContatos(row.Item("Cargo Empresa").ToString, row.Item("DDD").ToString, row.Item("Telefone").ToString, row.Item("Email").ToString, row.Item("rede social").ToString)
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub btnExcluir_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Passes True to Excluir, while the toolbar button and F8 pass False.
            Excluir(True)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the focused contact after a confirmation whose default answer is No. Every
    ''' cadastroContato field used by Excluir is set here, because the shared object may still hold
    ''' values from earlier calls. Both grids are then reloaded so they reflect the deletion.
    ''' </summary>
    Private Sub btnExcluirContato_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If (grdViewContatosOperadores.RowCount > 0) Then
                Dim row As DataRow = grdViewContatosOperadores.GetFocusedDataRow()
                If Not IsNothing(row) Then
                    If (MsgBox("Você confirma a exclusão deste contato?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes) Then
                        cadastroContato.IdLojaCadastro = mdllicenca.Idloja
                        cadastroContato.IdContato = row.Item("id").ToString
                        cadastroContato.IdSetorCadastro = txtCodigoOperador.Text
                        cadastroContato.Setor = SetorCadastroContatos.Operadores
                        cadastroContato.Excluir()
                        CarregaInformacoesGridContatoOperadores(txtCodigoOperador.Text)
                        CarregaInformacoesGridOperadores()
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtPlano1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano1.KeyDown
        Try
            ' F2 opens the expense-plan selection, but only once a numeric operator code exists.
            If (e.KeyValue = Keys.F2) Then
                If IsNumeric(txtCodigoOperador.Text) = False Then
                    MsgBox("Favor informar o código do operador.", MsgBoxStyle.Critical, "Gw")
                    Tab_Operadores.SelectedTabPage = Aba_Pessoa_Perfil
                    txtCodigoOperador.Focus()
                    Exit Sub
                End If

                ' These two shared variables are assigned before the modal dialog opens.
                FormChamadaPlanoConta = "gw_planodespesa"
                FormSelecionaPlanoConta = "FORM_OPERADORES"
                frm_seleciona_plano_conta.ShowDialog()
                ' The focus returns to the first plan field after the dialog closes.
                txtPlano1.Select()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' All four plan fields are cleared together, and the focus returns to the first one.
    ''' </summary>
    Private Sub btnLimpaPlano_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpaPlano.Click
        Try
            txtPlano1.Text = ""
            txtPlano2.Text = ""
            txtPlano3.Text = ""
            txtPlano4.Text = ""
            txtPlano1.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


End Class
