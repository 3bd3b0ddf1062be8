' Event wiring and helper routines for a commission control form: key presses, toolbar buttons,
' tab changes and field edits are routed to routines such as ConsultaComissoes, GerarComissao,
' AlterarConsultor and VoltaTela. The financeiro and banco fields are created fresh for each query
' and set back to Nothing afterwards, on both the success and the error path. Lookup dialogs are
' opened modally after shared module values are set, and focus is put back on this form once they
' close. Closing the window is cancelled and handed to VoltaTela.
Imports MisaLix.MdlFuncoesGerais

Partial Public Class frm_financeiro_controle_comissao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds a new accounts object scoped to the licensed store, binds its grouped commission
    ''' result to the consultants grid and sizes the columns to the data.
    ''' </summary>
    Public Sub CarregaComissoesAgrupadas()
        Try
            financeiro = New cls_financeiro_contas
            financeiro.DadosGerais.IdLojaCadastro = mdlLicenca.idloja
            grdControlConsultores.DataSource = financeiro.CarregaComissoesAgrupadasGeracao
            grdViewConsultores.BestFitColumns()
            financeiro = Nothing
        Catch ex As Exception
            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every edit of the bank code field. Empty or non-numeric text clears the bank name
    ''' without querying, and a code that is not found also clears it.
    ''' </summary>
    Public Sub ConsultaBanco()
        Try

            'DADOS DO BANCO 
            If IsNumeric(txtCodigoBanco.Text) Then


                banco = New cls_cadastro_bancos
                banco.IdLojaCadastro = mdlLicenca.idloja
                banco.CodigoBancoInterno = txtCodigoBanco.Text
                If banco.ConsultaBanco(OpcaoProcuraBanco.CODIGO) Then
                    lblNomeBanco.Text = banco.NomeInstituicao
                Else
                    lblNomeBanco.Text = ""
                End If
                banco = Nothing

            Else
                lblNomeBanco.Text = ""

            End If

        Catch ex As Exception

            banco = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")

        End Try
    End Sub


    Public Sub AbreConsultaBanco()
        Try
            ' The shared requester name is set before the dialog opens. The dialog instance is
            ' created only on the first call and reused afterwards.
            mdlLicenca.formulariosolicitadopadrao = "FINANCEIRO GERACAO COMISSAO NOVO"
            If IsNothing(form_selecao_banco) Then form_selecao_banco = New frm_selecao_banco
            form_selecao_banco.ShowDialog()

            ' After the modal dialog closes, this form and the bank code field get focus again.
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            txtCodigoBanco.Focus()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")

        End Try
    End Sub

    Public Sub AbrePlanoConta()
        Try
            ' Both shared values are set before the modal dialog. FormChamadaPlanoConta is reset
            ' to an empty string afterwards, so it is only non-empty while the dialog is open.
            FormChamadaPlanoConta = "gw_planodespesa"
            FormSelecionaPlanoConta = "FINANCEIRO GERACAO COMISSAO NOVO"
            If IsNothing(form_selecao_plano_de_conta) Then form_selecao_plano_de_conta = New frm_seleciona_plano_conta
            form_selecao_plano_de_conta.ShowDialog()
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            FormChamadaPlanoConta = ""
            txtPlano1.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")

        End Try
    End Sub

    Public Sub ImprimirComissao()
        Try

            Dim TituloRelatorio As String = "Comissões"

            ' An empty commission grid prints nothing.
            If grdViewComissao.RowCount <= 0 Then
                Exit Sub


            Else

                ' The title depends on the exact search option text, and any other option keeps
                ' the default "Comissões". The paid option yields "Comissões Pagas de <start> à
                ' <end>". CDate on an empty date editor throws, which the Catch reports in a
                ' message box.
                Select Case cboOpcaoProcura.Text
                    Case "Comissões Geradas por Periodo e Consultor"
                        TituloRelatorio = "Comissões Geradas de " & CDate(dtpInicial.EditValue).Date & " à " & CDate(dtpFinal.EditValue).Date


                    Case "Comissões Pagas Por Consultor e Data"
                        TituloRelatorio = "Comissões Pagas de " & CDate(dtpInicial.EditValue).Date & " à " & CDate(dtpFinal.EditValue).Date


                    Case "Venda Por Consultor Data"
                        TituloRelatorio = "Venda Por Consultor de " & CDate(dtpInicial.EditValue).Date & " à " & CDate(dtpFinal.EditValue).Date

                End Select

            End If

            FormataImpressaoRelatorio(grdControlComissao, TituloRelatorio, "", True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0, False)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")

        End Try
    End Sub

    Private Sub frm_financeiro_controle_comissao_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Cancelling the close keeps this form instance alive, and VoltaTela handles leaving the
        ' screen.
        e.Cancel = True
        VoltaTela()


    End Sub

    'TECLAS DE ATALHO DO FORMULÁRIO
    Private Sub frm_financeiro_controle_comissao_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts are ignored while the form is disabled.
        If Me.Enabled = True Then


            If e.KeyCode = Keys.F5 Then
                ConsultaComissoes()
            End If

            If e.KeyCode = Keys.Escape Then
                VoltaTela()
            End If

        End If
    End Sub

    Private Sub frm_financeiro_controle_comissao_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        ' NovoForm runs every time the form becomes visible, not only the first time. Because
        ' closing is cancelled, the same instance can be shown again.
        If Me.Visible = True Then
            NovoForm()
        End If
    End Sub

    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub cboOpcaoProcura_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboOpcaoProcura.SelectedIndexChanged
        OcultaCamposProcura()
    End Sub

    Private Sub btnConsultaComissao_Click(sender As System.Object, e As System.EventArgs) Handles btnConsultaComissao.Click
        ConsultaComissoes()
    End Sub

    Private Sub btnAlterarConsultor_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlterarConsultor.ItemClick
        AlterarConsultor()

    End Sub

    Private Sub btnGerarComissao_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerarComissao.ItemClick
        GerarComissao()

    End Sub

    Private Sub dtpFinal_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpFinal.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Focus goes back to the start date before the query runs, so the next entry begins at
            ' the start of the range.
            dtpInicial.Focus()
            ConsultaComissoes()


        End If
    End Sub

    Private Sub txtCriterio_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCriterio.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConsultaComissoes()
        End If
    End Sub

    Private Sub tabGeral_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles tabGeral.SelectedPageChanged
        ' TabSelecionada gets the page caption, not the page object, so the caption text is what
        ' it works from.
        TabSelecionada(e.Page.Text)
    End Sub

    Private Sub txtCodigoBanco_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCodigoBanco.EditValueChanged

        ConsultaBanco()
    End Sub


    'CAMPOS FK
    Private Sub txtCodigoBanco_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoBanco.KeyDown
        If e.KeyCode = Keys.F2 Then
            AbreConsultaBanco()
        End If
    End Sub

    'CAMPOS FK
    Private Sub txtCodigoBanco_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoBanco.KeyPress
        ' Each typed character is replaced by whatever SomenteNumeros returns for this key event.
        e.KeyChar = SomenteNumeros(e)
    End Sub


    Private Sub txtPlano1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPlano1.KeyDown
        If e.KeyCode = Keys.F2 Then
            AbrePlanoConta()
        End If
    End Sub

    Private Sub btnImprimir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        ImprimirComissao()
    End Sub

End Class
