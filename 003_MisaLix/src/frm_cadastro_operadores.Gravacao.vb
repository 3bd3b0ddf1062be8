' Validates the operator form, copies its fields into the shared cadastroOperadores object and
' calls its Gravar, then saves the operator's contacts. GravaMultiEmpresa picks one of two paths.
' With False, the single contact typed in the input controls is written together with the
' operator. With True, the operator must already exist in gw_usuarios for the current Idloja under
' the same name and surname; the code then writes the operator and each row of the contacts grid,
' getting each contact id from cadastroContato.CarregaCodigoContato before calling
' GravaContatoOperador. Any exception is passed to GravaErroGeral.
Imports MisaLix.cls_cadastro_operadores
Imports MisaLix.Utilitarios
Imports MySql.Data.MySqlClient

Partial Public Class frm_cadastro_operadores
    Inherits DevExpress.XtraEditors.XtraForm

    ' GRAVAR CADASTRO DE OPERADORES
    Public Sub Gravar(VindodoContato As Boolean, GravaMultiEmpresa As Boolean)


        Dim dtConsulta As DataTable

        ' Every Exit Sub in this method comes before the progress bar opens at the
        ' BarraProgressoInicializa call, so a rejected entry never leaves the bar open. Failures
        ' after that point, such as a failed CDbl or grid cell conversion, jump to the Catch
        ' block.
        Try
            ' variavel de controle novo cliente
            Dim GravaCliente As Boolean = False

            dtConsulta = New DataTable

            ' validar codigo do operador
            If Not IsNumeric(txtCodigoOperador.Text) Then
                ' IsNumeric rejects empty text and text such as "A12", so those stop here before
                ' anything is written. The code must be numeric because it is converted with CDbl
                ' further down.
                MsgBox("Favor Informar o Código do Operador, operação cancelada!", vbCritical, "Gw")
                txtCodigoOperador.Focus()
                Exit Sub
            End If

            'remover acentos
            txtNomeOperador.Text = Trim(RemoveAcentos(txtNomeOperador.Text))
            ' The names are cleaned in the controls themselves before validation. A name made only
            ' of spaces therefore becomes empty and fails the checks below, and the user then sees
            ' the trimmed text.
            txtSobreNomeOperador.Text = Trim(RemoveAcentos(txtSobreNomeOperador.Text))

            ' validação nome operador
            If Trim(txtNomeOperador.Text) = "" Then
                MsgBox("Favor Informar o nome do operador", vbCritical, "Gw")
                txtNomeOperador.Text = ""
                txtNomeOperador.Focus()
                Exit Sub
            End If

            ' validação sobrenome operador
            If Trim(txtSobreNomeOperador.Text) = "" Then
                MsgBox("Favor Informar o SobreNome do operador", vbCritical, "Gw")
                txtSobreNomeOperador.Text = ""
                txtSobreNomeOperador.Focus()
                Exit Sub
            End If

            ' Validação para cadastro do operador
            If GravaMultiEmpresa = False Then
                ' verificar se ira editar o operador
                If cadastroOperadores.VerificaExisteOperador(VindodoContato, CDbl(txtCodigoOperador.Text)) = True Then
                    ' Single-company mode only: when VerificaExisteOperador returns True for this
                    ' code, the user must confirm the overwrite. vbDefaultButton2 makes No the
                    ' default, so pressing Enter cancels without writing. Multi-company mode skips
                    ' this prompt and checks gw_usuarios further down instead.
                    If MsgBox("Deseja realmente editar o cadastro do operador ?", vbQuestion + vbYesNo + vbDefaultButton2) = vbNo Then
                        GravaCliente = True
                        Exit Sub
                    End If
                End If
            End If

            ''Validação pra grava contato do operador
            If cboTipoContato.Text <> "" Or txtTelefoneOperador.Text <> "" Or txtEmailOperador.Text <> "" Then

                ' The contact checks run only when a type, phone or email was typed. For example,
                ' if only an email is filled, a contact name is required here and the contact type
                ' at the next check.
                If txtNomeContato.Text = "" Then
                    MsgBox("Favor informar o nome do contato, operação cancelada.", vbCritical, "Gw")
                    txtNomeContato.Focus()
                    Exit Sub
                End If

                If cboTipoContato.Text = "" Then
                    MsgBox("Favor Informar o cargo da empresa, operação cancelada.", vbCritical, "Gw")
                    Exit Sub
                End If

                ' The contact type is known to be filled at this point, so any contact that
                ' reaches here also needs both a DDD and a telephone.
                If cboTipoContato.Text <> "" And txtDDContatoOperador.Text = "" Then
                    MsgBox("Favor informar o DDD do contato, operação cancelada.", vbCritical, "Gw")
                    txtDDContatoOperador.Focus()
                    Exit Sub
                End If

                If cboTipoContato.Text <> "" And txtTelefoneOperador.Text = "" Then
                    MsgBox("Favor informar o telefone do contato, operação cancelada.", vbCritical, "Gw")
                    txtTelefoneOperador.Focus()
                    Exit Sub
                End If

                If cboTipoContato.Text = "" And txtEmailOperador.Text = "" Then
                    MsgBox("Favor informar o E-Mail do contato, operação cancelada.", vbCritical, "Gw")
                    txtEmailOperador.Focus()
                    Exit Sub
                End If

                ' If an SMTP server is given, a password is required. The port and the
                ' authentication checkbox are not validated.
                If txtSmtp.Text <> "" And txtSenha.Text = "" Then
                    MsgBox("Favor informar a senha., operação cancelada.", vbCritical, "Gw")
                    txtSenha.Focus()
                    Exit Sub
                End If

            End If

            ' converter data invalida
            If Not IsDate(dtpDataNascimento.Text) Then
                ' A blank or invalid date is replaced with the fixed text "1890-01-01", so the
                ' operator record always receives a date string. After a single-company save, the
                ' date checks near the end blank any control that still holds this value.
                dtpDataNascimento.Text = "1890-01-01"
            End If

            If Not IsDate(dtpAdmissao.Text) Then
                dtpAdmissao.Text = "1890-01-01"
            End If

            If Not IsDate(dtpDemissao.Text) Then
                dtpDemissao.Text = "1890-01-01"
            End If

            ' validar existencia para gravar em multi-empresa
            If GravaMultiEmpresa = True Then
                ' validar se o cadastro existe
                Dim dtConsultaMulti As New DataTable

                ' Looks up non-deleted rows with this code for the current Idloja. If none come
                ' back, nothing is compared and the save goes ahead, so the operator is written as
                ' a new entry for this company.
                dtConsultaMulti = RealizaConecaoMysqlDataTable("SELECT codigo, nome, sobrenome " &
                                            "FROM gw_usuarios " &
                                            "WHERE excluido = 0 " &
                                            "AND idloja = '" & Idloja & "' " &
                                            "AND codigo = '" & txtCodigoOperador.Text & "'")
                ' Rows exist, so the name and surname must match exactly. Single quotes are
                ' doubled so that a name such as D'AVILA does not break the DataTable.Select
                ' filter expression. DataTable comparisons ignore case by default.
                If dtConsultaMulti.Rows.Count > 0 Then
                    ' validar nome : 
                    If dtConsultaMulti.Select("nome = '" & Replace(txtNomeOperador.Text, "'", "''") & "' AND sobrenome = '" & Replace(txtSobreNomeOperador.Text, "'", "''") & "'").Length > 0 Then
                        ' tudo certo continua
                    Else
                        ' On a mismatch, a numbered line is added to AlertaErros and this company
                        ' is skipped without writing anything. For example, with vLinhaAlerta at
                        ' 2, the new line starts with "3ºOperador".
                        vLinhaAlerta = vLinhaAlerta + 1
                        AlertaErros = AlertaErros & vbCr & vLinhaAlerta & "ºOperador não foi encontrado na empresa: " & Idloja & " " & NomeFantasia & " alteração não será efetivada nessa empresa."
                        Exit Sub
                    End If
                End If

            End If
            ' fim validar existencia para gravar em multi-empresa

            Call Utilitarios.BarraProgressoInicializa(Me)
            ' The bar opened here is closed at several later points. Multi-company mode closes it
            ' and reopens it for the contacts phase.
            Call Utilitarios.BarraProgressoEditaValor(2, 1, "Gravando produto Aguarde... ")

            ' escrever informações do operador na classe
            cadastroOperadores.IdLojaCadastro = Idloja

            ' Each field is uppercased, passed through RemoveAcentos and trimmed before it goes
            ' into cadastroOperadores. cadastroOperadores.Gravar reads all of these, so they must
            ' be set before that call.
            cadastroOperadores.CodigoOperador = Trim(RemoveAcentos(UCase(txtCodigoOperador.Text)))
            cadastroOperadores.NomeOperador = Trim(RemoveAcentos(UCase(txtNomeOperador.Text)))
            cadastroOperadores.Sobrenome = Trim(RemoveAcentos(UCase(txtSobreNomeOperador.Text)))
            cadastroOperadores.CEPOperador = Trim(RemoveAcentos(UCase(txtCEPOperador.Text)))
            cadastroOperadores.EnderecoOperador = Trim(RemoveAcentos(UCase(txtEnderecoOperador.Text)))
            cadastroOperadores.NumeroOperador = Trim(RemoveAcentos(UCase(txtNumeroOperador.Text)))
            cadastroOperadores.ComplementoOperador = Trim(RemoveAcentos(UCase(txtComplementoOperador.Text)))
            cadastroOperadores.BairroOperador = Trim(RemoveAcentos(UCase(txtBairroOperador.Text)))
            cadastroOperadores.CidadeOperador = Trim(RemoveAcentos(UCase(txtCidadeOperador.Text)))
            cadastroOperadores.EstadoOperador = Trim(RemoveAcentos(UCase(cboEstadoOperador.Text)))
            cadastroOperadores.Cpf = Trim(RemoveAcentos(UCase(txtCPFOperadores.Text)))
            cadastroOperadores.RGOperadores = Trim(RemoveAcentos(UCase(txtRGOperadores.Text)))
            cadastroOperadores.CarteiraProfissionalOperadores = Trim(RemoveAcentos(UCase(txtCarteiraProfissionalOperadores.Text)))
            cadastroOperadores.CargoOperador = Trim(RemoveAcentos(UCase(cboCargoOperador.Text)))
            cadastroOperadores.SalarioProlaboreOperador = Trim(RemoveAcentos(UCase(txtSalarioProlaboreOperador.Text)))
            cadastroOperadores.PerfilOperado = Trim(RemoveAcentos(UCase(cboPerfilOperador.Text)))
            ' The date controls hold either a valid date or the fixed "1890-01-01" set above.
            cadastroOperadores.DataNascimento = Trim(RemoveAcentos(UCase(dtpDataNascimento.Text)))
            cadastroOperadores.Admissao = Trim(RemoveAcentos(UCase(dtpAdmissao.Text)))
            cadastroOperadores.Demissao = Trim(RemoveAcentos(UCase(dtpDemissao.Text)))
            ' UCase turns the Boolean into the text "TRUE" or "FALSE", so Desabilitado receives a
            ' string.
            cadastroOperadores.Desabilitado = Trim(RemoveAcentos(UCase(chkDesabilitado.Checked)))
            cadastroOperadores.Plano1Despesa = Trim(RemoveAcentos(UCase(txtPlano1.Text)))
            cadastroOperadores.Plano2Despesa = Trim(RemoveAcentos(UCase(txtPlano2.Text)))
            cadastroOperadores.Plano3Despesa = Trim(RemoveAcentos(UCase(txtPlano3.Text)))
            cadastroOperadores.Plano4Despesa = Trim(RemoveAcentos(UCase(txtPlano4.Text)))
            cadastroOperadores.SetorOperador = Trim(RemoveAcentos(UCase(cboSetorOperador.Text)))
            cadastroOperadores.PontosOperador = Trim(RemoveAcentos(UCase(txtPontosOperador.Text)))
            cadastroOperadores.ComissaoOrcamento = Trim(RemoveAcentos(UCase(cboComissaoOrcamento.Text)))
            cadastroOperadores.Observacao = Trim(RemoveAcentos(UCase(txtObservacao.Text)))
            cadastroOperadores.CNHOperadores = Trim(RemoveAcentos(UCase(txtCNHOperadores.Text)))

            If GravaMultiEmpresa = False Then
                ' In single-company mode, the typed contact is loaded into the same object, and
                ' the one Gravar call below receives it together with the operator. idContato
                ' comes from txtIdContato, which is reset to "0" after a successful save.
                cadastroOperadores.idContato = txtIdContato.Text
                cadastroOperadores.NomeContato = txtNomeContato.Text
                cadastroOperadores.TipoContato = Trim(RemoveAcentos(UCase(cboTipoContato.Text)))
                cadastroOperadores.DDContatoOperador = txtDDContatoOperador.Text
                cadastroOperadores.TelefoneOperador = Trim(RemoveAcentos(UCase(txtTelefoneOperador.Text)))
                cadastroOperadores.RamalContato = Trim(txtRamalContato.Text)
                cadastroOperadores.EmailOperador = Trim(RemoveAcentos(UCase(txtEmailOperador.Text)))
                cadastroOperadores.RedeSocialContato = Trim(RemoveAcentos(UCase(txtRedeSocialContato.Text)))
                cadastroOperadores.Smtp = Trim(RemoveAcentos(UCase(txtSmtp.Text)))
                ' Password and port are kept in their original case and are only trimmed. The
                ' contact name and DDD are passed exactly as typed.
                cadastroOperadores.Senha = Trim(RemoveAcentos(txtSenha.Text))
                cadastroOperadores.Porta = Trim(RemoveAcentos(txtPorta.Text))
                cadastroOperadores.RequerAutenticacao = chkRequerAutenticacao.Checked

                ' gravar
                cadastroOperadores.Gravar()
            Else
                ' gravar dados
                cadastroOperadores.Gravar()

                ' The operator is written first. The bar is then reset so that it shows the
                ' separate contacts phase.
                Call Utilitarios.BarraProgressoFecha()

                Call Utilitarios.BarraProgressoInicializa(Me)
                Call Utilitarios.BarraProgressoEditaValor(2, 1, "Gravando contatos aguarde ...")
                ' grava contatos
                Dim j As Double = 0
                ' An empty grid gives RowCount 0, so vCont is -1 and the loop does not run. With 3
                ' rows, j runs from 0 to 2.
                Dim vCont As Double = (grdViewContatosOperadores.RowCount) - 1

                For j = 0 To vCont

                    ' pegar idcontato
                    cadastroOperadores.idContato = 0
                    ' idContato is set to 0 at the start of each row, so no id from the previous
                    ' row carries over before this row's id is looked up. Cells are read by column
                    ' name. smtp, senha and email porta are taken without Trim or uppercasing.
                    cadastroOperadores.NomeContato = grdViewContatosOperadores.GetRowCellValue(j, "Nome")
                    cadastroOperadores.TipoContato = Trim(RemoveAcentos(UCase(grdViewContatosOperadores.GetRowCellValue(j, "Cargo Empresa"))))
                    cadastroOperadores.DDContatoOperador = grdViewContatosOperadores.GetRowCellValue(j, "Ddd")
                    cadastroOperadores.TelefoneOperador = Trim(RemoveAcentos(UCase(grdViewContatosOperadores.GetRowCellValue(j, "Telefone"))))
                    cadastroOperadores.RamalContato = Trim(grdViewContatosOperadores.GetRowCellValue(j, "Ramal"))
                    cadastroOperadores.EmailOperador = Trim(RemoveAcentos(UCase(grdViewContatosOperadores.GetRowCellValue(j, "Email"))))
                    cadastroOperadores.RedeSocialContato = Trim(RemoveAcentos(UCase(grdViewContatosOperadores.GetRowCellValue(j, "Rede Social"))))
                    cadastroOperadores.Smtp = grdViewContatosOperadores.GetRowCellValue(j, "smtp")
                    cadastroOperadores.Senha = grdViewContatosOperadores.GetRowCellValue(j, "senha")
                    ' When the "requer autenticacao" cell returns Nothing, the value 0 is used
                    ' instead.
                    cadastroOperadores.RequerAutenticacao = IIf(IsNothing(grdViewContatosOperadores.GetRowCellValue(j, "requer autenticacao")) = True, 0, grdViewContatosOperadores.GetRowCellValue(j, "requer autenticacao"))
                    cadastroOperadores.Porta = grdViewContatosOperadores.GetRowCellValue(j, "email porta")

                    ' gravar contato
                    cadastroContato.IdLojaCadastro = Idloja
                    ' cadastroContato receives the values just loaded for this row. Its Setor is
                    ' the operators setor and IdSetorCadastro is the operator code, cleaned the
                    ' same way as CodigoOperador. The id returned by CarregaCodigoContato is
                    ' stored in idContato before GravaContatoOperador runs, so each row is written
                    ' with its own looked-up id.
                    cadastroContato.Nome_Contato = cadastroOperadores.NomeContato
                    cadastroContato.TipoContato = cadastroOperadores.TipoContato
                    cadastroContato.DDD = cadastroOperadores.DDContatoOperador
                    cadastroContato.Telefone = cadastroOperadores.TelefoneOperador
                    cadastroContato.ramal = cadastroOperadores.RamalContato
                    cadastroContato.EmailSmtp = cadastroOperadores.Smtp
                    cadastroContato.EmailSenha = cadastroOperadores.Senha
                    cadastroContato.EmailRequerAutenticacao = cadastroOperadores.RequerAutenticacao
                    cadastroContato.Emailporta = cadastroOperadores.Porta
                    cadastroContato.Setor = SetorCadastroContatos.Operadores
                    cadastroContato.IdSetorCadastro = Trim(RemoveAcentos(UCase(txtCodigoOperador.Text)))

                    ' carrega idcontato
                    cadastroOperadores.idContato = cadastroContato.CarregaCodigoContato()

                    ' gravar
                    cadastroOperadores.GravaContatoOperador()
                Next j

                ' Closes the bar used for the contacts phase.
                Call Utilitarios.BarraProgressoFecha()

            End If

            If IsNumeric(txtCodigoOperador.Text) Then

                ' limpar campos
                If cboTipoContato.Text <> "" Or txtTelefoneOperador.Text <> "" Or txtEmailOperador.Text <> "" Then
                    If GravaMultiEmpresa = False Then
                        ' limpar controles contato
                        txtIdContato.Text = "0"
                        txtNomeContato.Text = ""
                        cboTipoContato.Text = ""
                        cboConexao.Text = "FIXO"
                        txtDDContatoOperador.Text = ""
                        txtTelefoneOperador.Text = ""
                        txtRamalContato.Text = ""
                        txtEmailOperador.Text = ""
                        txtRedeSocialContato.Text = ""
                        txtSmtp.Text = ""
                        txtPorta.Text = "587"
                        txtSenha.Text = ""
                        chkRequerAutenticacao.Checked = False

                        ' carrega gred contatos
                        CarregaInformacoesGridContatoOperadores(txtCodigoOperador.Text)

                        ' carrega tipos de contatos
                        CarregaTipoContatoCombo(cboTipoContato)

                        ' Closes the bar on this path. The unconditional close at the end of the
                        ' method runs as well.
                        Call Utilitarios.BarraProgressoFecha()
                    End If

                    dtConsulta = Nothing
                End If

                If GravaMultiEmpresa = False Then

                    ' When the call does not come from the contact flow,
                    ' GravacaoRegistroMultEmpresa is called with the form name, then the success
                    ' message is shown and a new entry is offered through Novo, with No as the
                    ' default button. From the contact flow, focus goes back to the contact name
                    ' so that another contact can be typed.
                    If VindodoContato = False Then
                        Call Utilitarios.BarraProgressoFecha()

                        GravacaoRegistroMultEmpresa("frm_cadastro_operadores")

                        MsgBox("Operação realizada com sucesso", MsgBoxStyle.Information, "Gw")

                        ' liberar nova inclusão
                        If MsgBox("Deseja gravar mais operadores?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                            Novo()
                        End If
                    Else
                        txtNomeContato.Focus()
                    End If

                    ' Blanks any date control still holding the fixed date that was written for an
                    ' empty date, so the user does not see 1890.
                    If dtpDataNascimento.EditValue = "1890-01-01" Then
                        dtpDataNascimento.Text = ""
                    End If
                    If dtpAdmissao.EditValue = "1890-01-01" Then
                        dtpAdmissao.Text = ""
                    End If
                    If dtpDemissao.EditValue = "1890-01-01" Then
                        dtpDemissao.Text = ""
                    End If

                    ' Atualizar grid aglomerado
                    CarregaInformacoesGridOperadores()
                    ' fim da atualização
                End If
            End If

            ' Reached on every path that does not exit early or throw.
            Call Utilitarios.BarraProgressoFecha()

        Catch ex As Exception
            ' Err.Number and Err.Description describe the exception just caught. They are passed
            ' to GravaErroGeral with Nothing as the third argument.
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
End Class
