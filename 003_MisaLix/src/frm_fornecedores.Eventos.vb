' Event handlers and helper routines for the supplier registration form. Load builds the grid
' structures and calls Novo, and the supplier grid is then filled once on the first activation.
' After that, user actions go through ribbon buttons, the F3/F5/F8/Esc shortcuts and per-field key
' handlers. Lookups open modal dialogs after setting shared module variables that identify the
' calling context, such as FormChamadaPlanoConta, FormConsultaCnpj and FormularioSolicitadoPadrao.
' Choosing a supplier code, by grid click or by typing, loads the record and its contacts through
' txtCodigo_EditValueChanged. Most handlers send exceptions to GravaErroGeral instead of letting
' them reach the user.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports System.Data.OleDb

Partial Public Class frm_fornecedores
    Inherits DevExpress.XtraEditors.XtraForm


#Region "PROCEDIMENTOS PARA REGISTRA CADASTRO"
    ''' <summary>
    ''' Checks the operator profile for the activity-branch permission before opening the branch
    ''' dialog; on denial only a message is shown.
    ''' </summary>
    Private Sub RamoAtividadesCadastro()
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_tipo_ramoatividade") = True Then
                ' Set before the modal opens; Load resets it to empty.
                FormCadastraEtiqueta = "FORM_RAMO_ATIVIDADE"
                frm_ramo_atividade.ShowDialog()
                ' ShowDialog blocks until the dialog closes, so the combo is reloaded afterwards
                ' and any branch added in the dialog appears.
                CarregaRamo(cboRamoAtividade)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the table name and calling context in two shared variables, then opens the
    ''' chart-of-accounts picker; focus returns to the first expense level field once it closes.
    ''' </summary>
    Private Sub PesquisaPlanoDespesas()
        Try
            FormChamadaPlanoConta = "gw_planodespesa"
            FormSelecionaPlanoConta = "FORM_FORNECEDORES_DESPESA"
            frm_seleciona_plano_conta.ShowDialog()
            Me.txtPlano1Despesas.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as PesquisaPlanoDespesas, but for the revenue table and the revenue context
    ''' value.
    ''' </summary>
    Private Sub PesquisaPlanoReceita()
        Try
            FormChamadaPlanoConta = "gw_planoreceita"
            FormSelecionaPlanoConta = "FORM_FORNECEDORES_RECEITAS"
            frm_seleciona_plano_conta.ShowDialog()
            Me.txtPlano1Receitas.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' The contact id is reset to "0" instead of blank, and the type combo to no selection (-1).
    ''' </summary>
    Private Sub LimparContato()
        Try
            txtIdContato.Text = "0"
            cboTipoContato.SelectedIndex = -1
            txtDDContato.Text = ""
            txtTelefoneContato.Text = ""
            txtRamalContato.Text = ""
            txtEmailContato.Text = ""
            txtRedeSocialContato.Text = ""
            txtNomeContato.Text = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Resolves the bank name from the typed code. A non-numeric code blanks the label without
    ''' querying; a numeric one sets the code and store id, runs the lookup and shows
    ''' NomeInstituicao.
    ''' </summary>
    Public Sub ConsultaBanco()
        Try
            ' banco is created on demand because it is released at the end of every call.
            If IsNothing(banco) = True Then banco = New cls_cadastro_bancos
            If IsNumeric(txtCodigoBanco.Text) = True Then
                ' Lookup errors are shown to the user rather than logged, and execution continues
                ' to the release of banco.
                Try
                    banco.CodigoBancoInterno = txtCodigoBanco.Text
                    banco.IdLojaCadastro = mdllicenca.Idloja
                    banco.ConsultaBanco()
                    If banco.NomeInstituicao <> "" Then
                        Me.lblNomeBanco.Text = banco.NomeInstituicao
                    Else
                        Me.lblNomeBanco.Text = ""
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                End Try
            Else
                Me.lblNomeBanco.Text = ""
            End If
            ' Released on both paths, so each call queries with a fresh instance.
            banco = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Identifies this form through FormularioSolicitadoPadrao before opening the bank picker, then
    ''' returns focus to the bank code field.
    ''' </summary>
    Public Sub AbreformBanco()
        Try
            mdllicenca.FormularioSolicitadoPadrao = "FORNECEDORES CADASTRO"
            frm_selecao_banco.ShowDialog()
            Me.txtCodigoBanco.Select()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Activated fires every time the form regains focus. frmAtivo, which Load sets to False,
    ''' limits the grid load to the first activation.
    ''' </summary>
    Private Sub frm_fornecedores_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            If frmAtivo = False Then
                CarregaInformacoesGridFornecedores()
                frmAtivo = True
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' The three grid structures are built before Novo runs. The label-form variable is cleared and
    ''' the caption shows the store's trade name.
    ''' </summary>
    Private Sub frm_fornecedores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            frmAtivo = False
            GravacaoOK = True
            CriaEstruturaGridFornecedores()
            CriaEstruturaGridContatosFornecedores()
            CriaEstruturaGridHistorico()
            Novo()
            FormCadastraEtiqueta = ""
            lblEmpresa.Caption = mdllicenca.NomeFantasia
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses ribbon groups by the exact tab caption. The history/excluded tab shows group 5 and
    ''' hides groups 3 and 2; any other tab does the reverse. Group 9 stays hidden in both cases.
    ''' Renaming that tab caption changes which branch runs.
    ''' </summary>
    Private Sub tabControlFornecedor_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabControlFornecedor.SelectedPageChanged
        Try
            If tabControlFornecedor.SelectedTabPage.Text = "Histórico/ Excluídos" Then
                RibbonPageGroup5.Visible = True
                RibbonPageGroup3.Visible = False
                RibbonPageGroup2.Visible = False
                RibbonPageGroup9.Visible = False
            Else
                RibbonPageGroup5.Visible = False
                RibbonPageGroup3.Visible = True
                RibbonPageGroup2.Visible = True
                RibbonPageGroup9.Visible = False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for Yes/No confirmation with No as the default button (DefaultButton2). Nothing happens
    ''' when no row is focused.
    ''' </summary>
    Private Sub btnExcluir_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            Dim r As DataRow = grdViewFornecedores.GetFocusedDataRow
            If IsNothing(r) <> True Then
                If MsgBox("Deseja realmente excluir o fornecedor.: " & r.Item("Código").ToString & " " & r.Item("Sobrenome/Razão").ToString & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    ' The supplier and its contacts are removed using the code of the focused row.
                    ' Contacts are matched on IdSetorCadastro.
                    cadastroFornecedor.CodigoFornecedor = r.Item("Código").ToString
                    cadastroContato.IdSetorCadastro = r.Item("Código").ToString
                    ' The supplier is deleted before its contacts, and the grids reload only after
                    ' both deletions.
                    cadastroFornecedor.Excluir()
                    cadastroContato.Excluir()
                    LimparCampos()
                    CarregaInformacoesGridFornecedores()
                    ' The history grid is reloaded as well, so the Histórico/ Excluídos tab
                    ' reflects the deletion.
                    CarregaInformacoesGridHistorico()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused contact by its "id" column after a confirmation that defaults to No. The
    ''' contact grid is then reloaded for the current supplier code under the "Cadastro
    ''' Fornecedores" context.
    ''' </summary>
    Private Sub btnExcluirContato_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            Dim rContato As DataRow = grdViewContatosFornecedores.GetFocusedDataRow
            If IsNothing(rContato) = False Then
                If MsgBox("Você confirma a exclusão deste contato ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    ExcluirContatoGerias(rContato.Item("id").ToString)
                    CarregaInformacoesGridContato(txtCodigo.Text, "Cadastro Fornecedores")
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: F3 Novo, F5 Gravar(False), F8 Excluir, Esc Voltar. F2 does nothing
    ''' here; the field KeyDown handlers use F2 for their own lookups.
    ''' </summary>
    Private Sub frm_fornecedores_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Try
            If e.KeyCode = Keys.F3 Then
                Novo()
            ElseIf e.KeyCode = Keys.F5 Then
                Gravar(False)
            ElseIf e.KeyCode = Keys.F8 Then
                Excluir()
            ElseIf e.KeyCode = Keys.Escape Then
                Voltar()
            ElseIf e.KeyCode = Keys.F2 Then

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' The selected tab's caption is passed to Imprimir, so what gets printed depends on the active
    ''' tab.
    ''' </summary>
    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Try
            Imprimir(tabControlFornecedor.SelectedTabPage.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        ' Toolbar, F5 and Enter on the minimum delivery value all pass False; only
        ' btnAdicionarContato passes True.
        Gravar(False)
    End Sub

    Private Sub btnSair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSair.ItemClick
        Voltar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub txtDDD_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDDD.KeyPress
        Try
            ' SomenteNumeros returns the character to keep, and writing it back to KeyChar is what
            ' filters the input.
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub txtDiasPagamento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiasPagamento.KeyPress
        Try
            ' Digits, comma and Backspace pass through unchanged. Typing "30,60" is accepted,
            ' while a letter such as "a" goes to the Else branch.
            If e.KeyChar.ToString = "0" Or e.KeyChar.ToString = "1" Or e.KeyChar.ToString = "2" Or e.KeyChar.ToString = "3" Or e.KeyChar.ToString = "4" Or e.KeyChar.ToString = "5" Or e.KeyChar.ToString = "6" Or e.KeyChar.ToString = "7" Or e.KeyChar.ToString = "8" Or e.KeyChar.ToString = "9" Or e.KeyChar.ToString = "," Or e.KeyChar = Chr(Keys.Back) Then

            Else
                ' Clears the key from KeyChar so the character is not inserted.
                e.KeyChar = ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub txtDDContato_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDDContato.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub txtTelefoneContato_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTelefoneContato.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub txtCEP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCEP.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Enter with exactly 8 characters triggers the postal code lookup and fills the address
    ''' fields. Any other length, for example 7 characters, clears the address, number, complement,
    ''' neighborhood, city and state instead; the municipality code is left as it is.
    ''' </summary>
    Private Sub txtCEP_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCEP.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtCEP.Text.Length = 8 Then
                    utilitarios.ConsultaCep(txtCEP.Text)
                    Me.txtEndereco.Text = utilitarios.Endereco
                    Me.txtBairro.Text = utilitarios.Bairro
                    Me.txtCidade.Text = utilitarios.Cidade
                    Me.cboEstado.Text = utilitarios.Estado
                    ' Uses the city and state written just above, so it must stay after those
                    ' assignments.
                    Me.txtCodigoMunicipio.Text = utilitarios.ConsultaCodigoMunicipio(txtCidade.Text, cboEstado.Text)
                Else
                    Me.txtEndereco.Text = ""
                    Me.txtNumero.Text = ""
                    Me.txtComplemento.Text = ""
                    Me.txtBairro.Text = ""
                    Me.txtCidade.Text = ""
                    Me.cboEstado.Text = ""
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub txtPlano1Despesas_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPlano1Despesas.KeyDown
        Try
            ' F2 opens the expense chart picker from the first level field.
            If e.KeyCode = Keys.F2 Then
                PesquisaPlanoDespesas()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub txtPlano1Receitas_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPlano1Receitas.KeyDown
        Try
            ' F2 opens the revenue chart picker from the first level field.
            If e.KeyCode = Keys.F2 Then
                PesquisaPlanoReceita()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub txtValorMinimoEntrega_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValorMinimoEntrega.KeyDown
        Try
            ' Enter in the minimum delivery value saves the supplier, just like F5.
            If e.KeyCode = Keys.Enter Then
                Gravar(False)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Only copies the focused row's code into txtCodigo; the record itself loads through
    ''' txtCodigo_EditValueChanged.
    ''' </summary>
    Private Sub grdControlFornecedores_Click(sender As Object, e As EventArgs) Handles grdControlFornecedores.Click
        Try
            If grdViewFornecedores.RowCount > 0 Then
                Dim r As DataRow = grdViewFornecedores.GetFocusedDataRow
                If IsNothing(r) <> True Then
                    txtCodigo.Text = r.Item("Código").ToString

                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every change to the code field, including changes made by the grid click.
    ''' Non-numeric text, such as an empty field, skips both loads.
    ''' </summary>
    Private Sub txtCodigo_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigo.EditValueChanged
        Try
            If IsNumeric(txtCodigo.Text) = True Then
                CarregaInformacoesFornecedores(txtCodigo.Text)
                CarregaInformacoesGridContato(txtCodigo.Text, "Cadastro Fornecedores")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub txtValorMinimoEntrega_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValorMinimoEntrega.KeyPress
        Try
            ' The field's current text is passed along with the key, so whether a key is accepted
            ' can depend on what has already been typed.
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtValorMinimoEntrega.Text)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub txtPrazoEntrega_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrazoEntrega.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub btnPesquisaFornecedores_Click(sender As Object, e As EventArgs) Handles btnPesquisaFornecedores.Click
        ' Same grid reload as pressing Enter in the search word field.
        CarregaInformacoesGridFornecedores()
    End Sub

    Private Sub txtPalavraPesquisa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPalavraPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                CarregaInformacoesGridFornecedores()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub btnAdicionarContato_Click(sender As Object, e As EventArgs) Handles btnAdicionarContato.Click
        ' Adding a contact goes through the same Gravar routine, with True as the argument.
        Gravar(True)
    End Sub

    ''' <summary>
    ''' Clears all four expense levels and refocuses the first one, where F2 can reopen the picker.
    ''' </summary>
    Private Sub btnLimpaPlanoDespesas_Click(sender As Object, e As EventArgs) Handles btnLimpaPlanoDespesas.Click
        Try
            txtPlano1Despesas.Text = ""
            txtPlano2Despesas.Text = ""
            txtPlano3Despesas.Text = ""
            txtPlano4Despesas.Text = ""
            Me.txtPlano1Despesas.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Clears all four revenue levels and refocuses the first one, where F2 can reopen the picker.
    ''' </summary>
    Private Sub btnLimpaPlanoReceitas_Click(sender As Object, e As EventArgs) Handles btnLimpaPlanoReceitas.Click
        Try
            txtPlano1Receitas.Text = ""
            txtPlano2Receitas.Text = ""
            txtPlano3Receitas.Text = ""
            txtPlano4Receitas.Text = ""
            Me.txtPlano1Receitas.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub btnVoltarExcluido_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltarExcluido.ItemClick
        ' Ribbon action shown on the history/excluded tab.
        VoltaExcluido()
    End Sub

    Private Sub txtCPFCNPJ_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCPFCNPJ.KeyDown
        Try
            ' F2 starts the tax-id lookup. Values with 14 or more characters are first checked as
            ' a CNPJ; shorter ones, such as an 11-digit CPF, go straight to the dialog.
            If e.KeyCode = Keys.F2 Then
                If txtCPFCNPJ.Text.Length >= 14 Then
                    If ValidaCNPJ(txtCPFCNPJ.Text) = False Then
                        MsgBox("CNPJ informada esta incorreta.", MsgBoxStyle.Critical, "Gw")
                        ' On an invalid CNPJ, focus moves to state registration and the dialog is
                        ' not opened.
                        txtInscricaoEstadual.Focus()
                        Exit Sub
                    End If
                End If
                ' FormConsultaCnpj holds "FORNECEDORES" only while the modal is open and is reset
                ' to empty once it closes.
                FormConsultaCnpj = "FORNECEDORES"
                frm_consulta_cnpj.ShowDialog()
                FormConsultaCnpj = ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
#End Region
End Class
