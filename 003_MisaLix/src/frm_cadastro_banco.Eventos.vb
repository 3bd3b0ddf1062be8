' Event handlers for the bank registration form. Toolbar items, buttons and the form-wide function
' keys pass control to shared form procedures: Gravar, Novo, Voltar, Excluir, Imprimir and the
' contact and portfolio routines. Clicking a grid row or moving through it with the arrow keys
' copies the focused row's "Código" into txtCodigo, or reloads the selected contact or portfolio.
' KeyPress handlers pass each typed character through numeric or monetary filters. F2 on the
' chart-of-accounts fields sets shared global values before opening the selection dialog. Most
' handlers catch exceptions and log them through GravaErroGeral, using the current Err number and
' description.
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports ACBrBoleto
Imports DevExpress.XtraGrid.Views.Base
Imports System.ComponentModel

Partial Public Class frm_cadastro_banco
    Inherits DevExpress.XtraEditors.XtraForm

#Region "CRUD"

    ''' <summary>
    ''' Exclui o banco selecionado caso não haja movimentação para ele
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnExcluir_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ' Deletes the focused bank only when no cash-book entry (gw_financeiro_livrocaixa) refers
        ' to its code; at least one match cancels the whole operation.
        Dim dtExcluir As DataTable
        Dim LinhaSelecionada As DataRow
        Try
            ' GetFocusedDataRow returns Nothing when no data row has focus, so the rest of the
            ' method runs only when a row is focused.
            LinhaSelecionada = grdViewBanco.GetFocusedDataRow
            dtExcluir = New DataTable
            If Not IsNothing(LinhaSelecionada) Then
                ' The code is escaped with MySqlHelper.EscapeString before it is placed inside the
                ' quoted literal. Only the row count of the result matters here.
                dtExcluir = RealizaConecaoMysqlDataTable("SELECT id_banco FROM gw_financeiro_livrocaixa WHERE id_banco = '" & MySqlHelper.EscapeString(LinhaSelecionada("Código").ToString) & "'")
                If dtExcluir.Rows.Count > 0 Then
                    ' The bank is kept because it has entries; focus goes back to the name field
                    ' and the method leaves before asking for confirmation.
                    MsgBox("Já existe movimentação para esse banco, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                    txtNome.Select()
                    Exit Sub
                End If
                ' DefaultButton2 makes "No" the default answer, so pressing Enter on the prompt
                ' does not delete.
                If MsgBox("Você confirma a exclusão do banco?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    ' After the deletion, the fields, the combo and the bank grid are refreshed,
                    ' and txtCodigo is cleared so the removed code is no longer shown as the
                    ' current record.
                    ExcluirBanco(LinhaSelecionada("Código").ToString, "Cadastro Banco")
                    Call LimpaCampos(False)
                    CarregaCombo()
                    CarregaInformacoesgrdBanco()
                    txtCodigo.Text = ""
                End If
            End If
        Catch EX As Exception
            ' Inside a Catch block, Err reflects the caught exception, so its number and
            ' description are what gets logged.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub btnExcluirContato_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ' Pressing Delete in the contacts grid (grdContatos_KeyDown) runs the same routine.
        ExcluirContato()
    End Sub

    ''' <summary>
    ''' Grava as alterações feitas
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnGravar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGravar.ItemClick
        Try
            ' The toolbar save passes False. The add-contact and save-portfolio buttons call
            ' Gravar with True.
            Gravar(False)
        Catch EX As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Gera um novo codigo sequencial na tabela de bancos 
    ''' para o cadastro ser unico.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnNovo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNovo.ItemClick
        Try
            Novo()
        Catch EX As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Fecha o cadastro do banco
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        Call Voltar()
    End Sub

#End Region

#Region "CAMPOS OBRIGATÓRIOS - ENTER"

    Private Sub txtDDContato_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtDDContato.KeyPress
        Try
            ' The character returned by SomenteNumeros replaces the typed key, so that helper
            ' decides what reaches the DDD field. The telephone, protest, extension and
            ' agency-digit fields use the same pattern.
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try
    End Sub

    Private Sub txtTelefone_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTelefone.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtSaldo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSaldo.KeyPress
        Try
            ' The helper receives the field's current text along with the key, so whether a
            ' character is accepted can depend on what has already been typed.
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtSaldo.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtLimite_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLimite.KeyPress
        Try
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtLimite.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtSaldoLimite_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSaldoLimite.KeyPress
        Try
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtSaldoLimite.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtJurasMora_KeyPress(sender As Object, e As KeyPressEventArgs)
        Try
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtJurasMora.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtMulta_KeyPress(sender As Object, e As KeyPressEventArgs)
        Try
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtMulta.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtProtestar_KeyPress(sender As Object, e As KeyPressEventArgs)
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "FUNCTION KEY E MENU BOTOES"

    ''' <summary>
    ''' Menu Imprimir abre relatorio de bancos.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Try
            Call Imprimir()
        Catch EX As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Excluir item do banco
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnExcluir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExcluir.ItemClick
        Call Excluir()
    End Sub

    ''' <summary>
    ''' evento para limpar area de plano de contas despesas via botao de limpeza
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnLimpaPlanoDespesas_Click(sender As Object, e As EventArgs) Handles btnLimpaPlanoDespesas.Click
        Try
            ' All four levels of the expense account plan are cleared together, and focus returns
            ' to the first level so the user can choose again.
            txtPlano1Despesas.Text = ""
            txtPlano2Despesas.Text = ""
            txtPlano3Despesas.Text = ""
            txtPlano4Despesas.Text = ""
            txtPlano1Despesas.Focus()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' evento para limpar area de plano de contas receitas via botao de limpeza
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnLimpaPlanoReceitas_Click(sender As Object, e As EventArgs) Handles btnLimpaPlanoReceitas.Click
        Try
            ' This mirrors the expense-side clearing for the four revenue account levels.
            txtPlano1Receitas.Text = ""
            txtPlano2Receitas.Text = ""
            txtPlano3Receitas.Text = ""
            txtPlano4Receitas.Text = ""
            txtPlano1Receitas.Focus()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtPlano1Despesas_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPlano1Despesas.KeyDown

        Try
            If e.KeyCode = Keys.F2 Then
                ' These shared globals are assigned before the modal dialog opens. They name the
                ' plan table and the calling section, so they must be set before ShowDialog runs.
                FormChamadaPlanoConta = "gw_planodespesa"
                FormSelecionaPlanoConta = "FORM_BANCO_DESPESAS"
                ' ShowDialog blocks until the selection dialog closes, so the Select call after it
                ' runs only once the user is done.
                frm_seleciona_plano_conta.ShowDialog()
                txtPlano1Despesas.Select()
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try
    End Sub

    Private Sub txtPlano1Receitas_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPlano1Receitas.KeyDown

        Try
            If e.KeyCode = Keys.F2 Then
                ' The revenue field uses gw_planoreceita and its own section tag, so the same
                ' dialog serves both plans.
                FormChamadaPlanoConta = "gw_planoreceita"
                FormSelecionaPlanoConta = "FORM_BANCO_RECEITAS"
                frm_seleciona_plano_conta.ShowDialog()
                txtPlano1Receitas.Select()
            ElseIf e.KeyCode = Keys.Enter Then
                ' Unlike the expense field, Enter on the first revenue level also saves the
                ' record.
                Gravar(False)
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try

    End Sub

    ''' <summary>
    ''' KeyDowm para teclar funçoes de atalho da tela 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm_cadastro_banco_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Try
            ' These are form-level shortcuts: F5 saves (False, like the toolbar), F3 starts a new
            ' record, Escape goes back and F8 deletes. Any other key is ignored.
            If e.KeyValue = Keys.F5 Then
                Gravar(False)
            ElseIf e.KeyValue = Keys.F3 Then
                Call Novo()
            ElseIf e.KeyValue = Keys.Escape Then
                Call Voltar()
            ElseIf e.KeyValue = Keys.F8 Then
                Call Excluir()
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Captura o codigo do banco e pega as informações do mesmo
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grdBanco_Click(sender As Object, e As EventArgs) Handles grdBanco.Click
        Dim LinhaSelecionada As DataRow
        Try
            ' Both the row count and a non-Nothing focused row are checked, because a click on an
            ' empty grid or on a non-data row must not read the "Código" column.
            If grdViewBanco.RowCount > 0 Then
                LinhaSelecionada = grdViewBanco.GetFocusedDataRow
                If Not IsNothing(LinhaSelecionada) Then
                    ' Only the code is copied here. The other fields on the form are not filled by
                    ' this handler.
                    txtCodigo.Text = LinhaSelecionada("Código").ToString
                End If
            End If
        Catch EX As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub


#End Region

#Region "CAMPOS OBRIGATÓRIOS - ENTER"

    Private Sub txtTaxa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTaxa.KeyPress
        Try
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtTaxa.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtTaxaMensal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTaxaMensal.KeyPress
        Try
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtTaxaMensal.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Evento para capturar id do banco via teclado pelas setas
    ''' </summary>
    ''' <param name="sender">capitura kyup da grid banco</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grdBanco_KeyUp(sender As Object, e As KeyEventArgs) Handles grdBanco.KeyUp
        Dim LinhaSelecionada As DataRow

        Try
            ' The handler runs on KeyUp, so the grid has already moved focus to the new row when
            ' it is read. Only the Up and Down arrows trigger it.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
                If grdViewBanco.RowCount > 0 Then
                    LinhaSelecionada = grdViewBanco.GetFocusedDataRow
                    If Not IsNothing(LinhaSelecionada) Then
                        txtCodigo.Text = LinhaSelecionada("Código").ToString
                    End If
                End If
            End If
        Catch EX As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try


    End Sub

    Private Sub txtCEP_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCEP.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                ' Only exactly eight characters start a lookup. For example, "01310100" (8) is
                ' sent to ConsultaCep with the "FORM_BANCO" tag, while "01310-100" (9) or
                ' "0131010" (7) clears the address fields instead.
                If txtCEP.Text.Length = 8 Then
                    ConsultaCep(txtCEP.Text, "FORM_BANCO")

                Else
                    ' Street, number, complement, district, city and state are all blanked, so no
                    ' address from an earlier lookup stays next to an invalid CEP.
                    txtEndereco.Text = ""
                    txtNumero.Text = ""
                    txtComplemento.Text = ""
                    txtBairro.Text = ""
                    txtCidade.Text = ""
                    cboEstado.Text = ""
                End If

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

#Region "EVENTOS CONTATO"

    Private Sub btnAdicionarContato_Click(sender As Object, e As EventArgs) Handles btnAdicionarContato.Click
        ' GravarTipo runs first, and the record is then saved with True, the mode the existing
        ' comment ties to including the contact.
        GravarTipo()
        'INCLUI CONTATO CASO CONTRÁRIO SÓ MODIFICA OS CADASTROS
        Call Gravar(True)
    End Sub

    Private Sub txtLimite_EditValueChanged(sender As Object, e As EventArgs) Handles txtLimite.EditValueChanged
        ' The balance is recalculated on every change to the limit value, not only when the field
        ' loses focus.
        Call CalculaSaldo()
    End Sub


#End Region

#Region "GRID DE CONTATOS"

    Private Sub grdContatos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdContatos.KeyUp
        Try
            ' PageUp and PageDown also reload the contact, unlike the bank grid, which reacts only
            ' to the arrow keys.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                CarregainformacoesContato()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#Region "TIPOS DE CONTATO"

    Private Sub btnTipoContato_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTipoContato.ItemClick
        Try
            ' The logged-in operator's profile must have the "cadastro_tipo_contato" permission.
            ' Otherwise the dialog is not opened at all.
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_tipo_contato") = True Then
                ' This shared value is set before the contact-type dialog opens. The combo is
                ' reloaded after the dialog closes, so types added there become available right
                ' away.
                FormCadastraEtiqueta = "FORM_TIPO_CONTATO"
                frm_tipo_contato.ShowDialog()
                Call CarregaTipoContatoCombo(cboTipoContato)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


#End Region

    Private Sub grdContatos_Click(sender As Object, e As EventArgs) Handles grdContatos.Click
        Call CarregainformacoesContato()
    End Sub

    ''' <summary>
    ''' SOMENTE NÚMEROS
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtRamalContato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRamalContato.KeyPress
        ' This handler has no Try block, so an exception from SomenteNumeros is not logged here.
        e.KeyChar = SomenteNumeros(e)
    End Sub

#End Region

#Region "Instruções CNAB"


    Private Sub txtJurasMora_KeyPress_1(sender As Object, e As KeyPressEventArgs) Handles txtJurasMora.KeyPress
        ' These handlers are bound through Handles clauses and apply the same monetary filter to
        ' the late-interest and fine fields, without error logging.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtJurasMora.Text)
    End Sub

    Private Sub txtMulta_KeyPress_1(sender As Object, e As KeyPressEventArgs) Handles txtMulta.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtMulta.Text)
    End Sub

    Private Sub txtProtestar_KeyPress_1(sender As Object, e As KeyPressEventArgs) Handles txtProtestar.KeyPress
        ' The protest field accepts digits only, through the same filter as the other numeric
        ' fields.
        e.KeyChar = SomenteNumeros(e)
    End Sub

#End Region

#Region "Informações CARTEIRA CNAB"

    Private Sub cboInstituicaoHomologadas_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboInstituicaoHomologadas.SelectedIndexChanged

        ' Changing the approved institution reloads the available portfolios, the document types
        ' and the instructions, in that order. This keeps the three lists consistent with the
        ' chosen institution.
        Call CarregaCarteirasDisponiveis()
        Call CarregaEspecieDocumento()
        Call CarregaInstrucoes()

    End Sub

    Private Sub txtAgenciaDigito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAgenciaDigito.KeyPress
        ' The agency check digit goes through the same numeric filter as the phone fields.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Capturando botão delete
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grdContatos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdContatos.KeyDown
        ' Only the Delete key is handled. It removes the contact in the same way as the contact
        ' delete button.
        If e.KeyCode = Keys.Delete Then
            Call ExcluirContato()
        End If
    End Sub

    ''' <summary>
    ''' Grava Carteira
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnGravarCarteira_Click(sender As Object, e As EventArgs) Handles btnGravarCarteira.Click
        ' This uses the same save path as adding a contact (True), so saving a portfolio also
        ' saves the bank record.
        Call Gravar(True)
    End Sub


    ''' <summary>
    ''' evento que atribui o click do grid control de carteira apos a selecao
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grdControlCarteira_Click(sender As Object, e As EventArgs) Handles grdControlCarteira.Click
        ' A click loads the focused portfolio's details into the editing fields.
        Call CarregaInformacaoCarteiraSelecionada()
    End Sub

    Private Sub grdControlCarteira_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlCarteira.KeyUp
        ' Arrow keys reload the portfolio after the focus has moved, in the same way as the bank
        ' grid.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            Call CarregaInformacaoCarteiraSelecionada()
        End If

    End Sub

    ''' <summary>
    ''' Procedimento para receber tecla delete do teclado e 
    ''' chamar o procedimento de exclusao
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grdControlCarteira_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlCarteira.KeyDown
        ' Delete in the portfolio grid removes the selected portfolio through ExcluiCarteira. The
        ' other keys pass through to the grid unchanged.
        If e.KeyCode = Keys.Delete Then
            Call ExcluiCarteira()
        End If
    End Sub

#End Region

End Class
