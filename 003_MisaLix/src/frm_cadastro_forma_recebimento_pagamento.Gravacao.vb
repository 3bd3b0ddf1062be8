' Holds this form's save, delete and reset routines for receipt and payment methods. Novo clears
' the fields, reloads the combos and both grids, and returns to the first tab. Gravar validates
' the discount, description, type and bank, checks for duplicates, sets blank numeric fields to 0,
' and saves through CadastraFormaRecebimento. On a normal save it can then open the company
' selection dialog, offer Novo, and reload the grid. Excluir needs a numeric code and a
' confirmation before it deletes and resets the form. Each routine catches its own errors and
' passes Err.Number and Err.Description to MdErroGeral.GravaErroGeral.
Partial Public Class frm_cadastro_forma_recebimento_pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Novo()

        Try

            Call LimpaCampos()
            Call CarregaCombos()
            Call CarregaInformacoesgrdFormaRecebimentoPagamento()
            Call CarregaInformacoesgrdHistorico()

            ' The tab is switched first so that the description box, which gets focus next, is on
            ' the visible page.
            Tab_Recebimento_Pagamento.SelectedTabPage = Aba_Recebimento_Pagamento

            txtDescricaoRecebimento.Focus()

        Catch ex As Exception
            Call MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try

    End Sub


    ''' <summary>
    ''' With GravaMultiEmpresa set to True, a duplicate exits with no message, the code is cleared
    ''' so the record is inserted, and none of the closing dialogs or the grid reload run.
    ''' </summary>
    Public Sub Gravar(Optional GravaMultiEmpresa As Boolean = False)
        Try

            Dim SessionID As String = ""
            Dim CodigoId As String = ""
            Dim dt As New DataTable
            Dim StrQuery As String

            ' The limit applies only to numeric text, so 99.5 passes and 100 is rejected; text
            ' that is not numeric is set to 0 further down.
            If IsNumeric(txtPercentualDesconto.Text) Then
                If CDbl(txtPercentualDesconto.Text) >= 100 Then
                    MsgBox("Desconto não pode ser superior a 100.", vbCritical + vbOKOnly, "Gw")
                    txtPercentualDesconto.Focus()
                    Exit Sub
                End If
            End If

            ' The description is trimmed, uppercased and passed through RemoveAcentos before the
            ' blank check and the duplicate query, so " pix " is saved and compared as "PIX".
            txtDescricaoRecebimento.Text = Trim(UCase(RemoveAcentos(txtDescricaoRecebimento.Text)))

            If Trim(txtDescricaoRecebimento.Text) = "" Then
                MsgBox("Necessário informar a descrição do recebimento, operação cancelada.", vbCritical + vbOKOnly, "Gw")
                txtDescricaoRecebimento.Focus()
                Exit Sub
            End If

            ' The duplicate check runs when there is no numeric code or on a multi-company save,
            ' so edits to existing records are not checked. It is limited to the current store
            ' and to rows whose excluido is 0.
            If Not IsNumeric(txtCodigo.Text) Or GravaMultiEmpresa Then

                ' The combo text holds tab-separated parts, and only the first part, such as
                ' "BOLETO", is compared as tipo; both values pass through
                ' MySqlHelper.EscapeString.
                StrQuery = "SELECT id FROM gw_formas_recebimento WHERE excluido = 0 AND idloja = '" & Idloja & "' AND descricao = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Trim(RemoveAcentos(UCase(txtDescricaoRecebimento.Text)))) & "' and tipo='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Split(cboTipo.Text, vbTab)(0)) & "'"
                dt = RealizaConecaoMysqlDataTable(StrQuery)

                If dt.Rows.Count > 0 Then
                    If Not GravaMultiEmpresa Then
                        MsgBox("Já existe uma carteira: " & "'" & txtDescricaoRecebimento.Text & "'" & " registrada. Favor verificar, operação cancelada.", vbCritical + vbOKOnly, "Gw")
                        txtDescricaoRecebimento.Focus()
                    End If
                    Exit Sub
                End If

                dt = Nothing

            End If


            ' The type is tested only after the duplicate query, so an empty type reaches that
            ' query as tipo=''.
            If cboTipo.Text = "" Then
                MsgBox("Necessário informar o tipo do recebimento/ pagamento, operação cancelada. ", vbCritical + vbOKOnly, "Gw")
                cboTipo.Focus()
                Exit Sub
            End If

            Dim TipoForma() As String = Split(cboTipo.Text, vbTab)

            ' SessionID takes the carteira/days combo text only for BOLETO or TICKET; for every
            ' other type it stays "".
            If TipoForma(0) = "BOLETO" Then
                SessionID = cboCarteira_DiasSemana.Text

            ElseIf TipoForma(0) = "TICKET" Then
                SessionID = cboCarteira_DiasSemana.Text
            End If

            ' If a bank name is given, a numeric bank id is required; with no bank name, the id is
            ' forced to 0.
            If Not txtBancoDeposito.Text = "" Then
                If Not IsNumeric(txtIdBanco.Text) Then
                    MsgBox("Banco informado não cadastrado, operação cancelada", vbCritical + vbOKOnly, "Gw")
                    Exit Sub
                End If
            Else
                txtIdBanco.Text = 0
            End If

            If Not IsNumeric(txtDias.Text) Then
                txtDias.Text = 0
            End If

            If Not IsNumeric(txtPercentualDesconto.Text) Then
                txtPercentualDesconto.Text = 0
            End If

            ' The code is cleared after the duplicate check, so a multi-company save inserts a
            ' new record.
            If GravaMultiEmpresa Then
                txtCodigo.Text = ""
            End If

            ' An empty txtCodigo.Text is passed for a new record; the returned id is tested below,
            ' and an empty result skips the replication prompt and the success message.
            CodigoId = CadastraFormaRecebimento(txtCodigo.Text, txtDescricaoRecebimento.Text, TipoForma(0), txtDias.Text, txtPercentualDesconto.Text,
                                                   chk_Cadastra_Site.Checked, txtPlano1Receitas.Text, txtPlano2Receitas.Text, txtPlano3Receitas.Text, txtPlano4Receitas.Text,
                                                   txtBancoDeposito.Text, txtIdBanco.Text, txtPlano1Despesas.Text, txtPlano2Despesas.Text, txtPlano3Despesas.Text,
                                                   txtPlano4Despesas.Text, txtObservacao.Text, chk_Aceitar_Pagamento_Online.Checked, "%", chk_Cadastrar_Forma_ECF.Checked, txtCodigoExterno.Text, False, SessionID, 0, "", chkNaoVisualizarPDV.Checked, chkNaoVisualizarOrcamento.Checked)

            If Not GravaMultiEmpresa Then

                If Not CodigoId = "" Then
                    If VerificaEmpresaUsuarioPerfil() Then
                        If MsgBox("Deseja que a inclusão/ alteração na forma de recebimento/ pagamento seja efetuada nas outras empresas ?", vbQuestion + vbYesNo + vbDefaultButton2) = vbYes Then
                            ' FormChamaEmpresa is set to this form's name before
                            ' frm_selecao_empresas opens as a modal dialog.
                            FormChamaEmpresa = Me.Name
                            My.Forms.frm_selecao_empresas.ShowDialog()
                        End If
                    End If

                    ' The returned id is stored so that a later save of this same record skips the
                    ' duplicate check.
                    txtCodigo.Text = CodigoId

                    MsgBox("Operação efetuada com sucesso.", vbInformation + vbOKOnly, "Gw")

                End If

                ' This question is asked even when the save returned an empty id.
                If MsgBox("Deseja gravar mais formas de recebimento/ pagamento?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                    Call Novo()
                End If

                Call CarregaInformacoesgrdFormaRecebimentoPagamento()
            End If

        Catch ex As Exception
            Call MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try

    End Sub

    Private Sub Excluir()

        Try

            ' If both the code and the description are empty, the user is asked to pick a method;
            ' if there is a description but no numeric code, the record is reported as not
            ' registered and the form is reset.
            If Not IsNumeric(txtCodigo.Text) And txtDescricaoRecebimento.Text = "" Then
                MsgBox("Favor informar uma Forma de Recebimento/ Pagamento para exclusão, operação cancelada.", vbCritical + vbOKOnly, "Gw")
                txtDescricaoRecebimento.Select()
                Exit Sub
            End If

            If Not IsNumeric(txtCodigo.Text) Then
                MsgBox("Forma de Recebimento/ Pagamento não cadastrado, operação cancelada.", vbCritical + vbOKOnly, "Gw")
                Call Novo()
                txtDescricaoRecebimento.Select()
                Exit Sub
            End If

            If MsgBox("Deseja realmente excluir a Forma de Recebimento/ Pagamento: " & txtDescricaoRecebimento.Text & " ?", vbYesNo + vbDefaultButton2, "Gw") = vbYes Then

                ' The delete uses only the code; after it, the list grid is reloaded, the form is
                ' reset by Novo, and the history grid is reloaded.
                Call ExcluiFormaRecebimentoPagamento(txtCodigo.Text)

                Call CarregaInformacoesgrdFormaRecebimentoPagamento()
                Call Novo()
                Call CarregaInformacoesgrdHistorico()
            End If

        Catch ex As Exception
            Call MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try

    End Sub

End Class
