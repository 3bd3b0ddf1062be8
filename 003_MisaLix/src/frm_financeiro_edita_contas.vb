' Edits in one pass every account row ticked in the grid of frm_financeiro_contas. Loading the
' form runs NovoForm, which reads that grid, locks the amount and bank fields if any ticked row is
' not PENDENTE, and clears the inputs. While the user types, CalculaCampos keeps lblTotal equal to
' gross plus surcharge minus discount, ConsultaBanco turns the bank code into a name, and F2 opens
' the bank or chart-of-accounts pickers. GravarContas (F5 or the save button) loads each ticked
' account, overwrites only the fields filled validly, saves it and closes the form; it reads
' grdViewContas, which NovoForm sets.
Imports DevExpress.XtraEditors
Public Class frm_financeiro_edita_contas
    ''' <summary>
    ''' Created on demand in ConsultaBanco and set to Nothing after a lookup that does not throw, so
    ''' each such lookup starts from a new instance.
    ''' </summary>
    Dim banco As cls_cadastro_bancos
    ''' <summary>
    ''' Points at the calling form's grid view; assigned in NovoForm and read by GravarContas, so
    ''' the form must have loaded before saving.
    ''' </summary>
    Dim grdViewContas As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Created once and reused for every ticked row; CarregaVariaveisConta runs for each row before
    ''' any field is set.
    ''' </summary>
    Dim contas As cls_financeiro_contas
    Public Sub CalculaCampos()
        'Esse procedimento efetua os calculos totais do  movimento 
        Try
            ' Empty or non-numeric boxes count as zero; for example, gross 100, blank discount and
            ' surcharge 5 give a total of 105.
            Dim valorBruto As Double = 0, desconto As Double = 0, acrescimo As Double = 0
            If IsNumeric(txtValorBruto.Text) Then
                valorBruto = txtValorBruto.Text
            End If
            If IsNumeric(txtDesconto.Text) Then
                desconto = txtDesconto.Text
            End If
            If IsNumeric(txtAcrescimo.Text) Then
                acrescimo = txtAcrescimo.Text
            End If
            lblTotal.Text = FormataMoedaBrasil2CasasDecimais(valorBruto + acrescimo - desconto)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub ConsultaBanco()
        Try
            'Esse procedimento carrega o nome do banco com base no codigo interno
            If IsNothing(banco) Then
                banco = New cls_cadastro_bancos
            End If
            ' Only a numeric code triggers a lookup; anything else just empties the bank name
            ' label.
            If IsNumeric(txtCodigoBanco.Text) Then
                banco.IdLojaCadastro = Idloja
                banco.CodigoBancoInterno = txtCodigoBanco.Text
                Try
                    banco.ConsultaBanco()
                    ' An empty institution name clears the label, which later makes GravarContas
                    ' skip the bank fields.
                    If banco.NomeInstituicao <> "" Then
                        lblNomeBanco.Text = banco.NomeInstituicao
                    Else
                        lblNomeBanco.Text = ""
                    End If
                Catch ex As Exception
                    ' On a lookup error the message is shown and the sub leaves, keeping the
                    ' previous label text and the current banco instance.
                    MsgBox(ex.Message, vbCritical, "Gw")
                    Exit Sub
                End Try
            Else
                lblNomeBanco.Text = ""
            End If
            banco = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub AbreformBanco()
        Try
            'Esse procedimento abre o form de consulta de 
            'bancos
            FormularioSolicitadoPadrao = "FINANCEIRO LANCAMENTO DE CONTA ALTERACAO"
            ' The dialog is modal, so focus returns to the bank code box only after the picker
            ' closes.
            frm_selecao_banco.ShowDialog()
            txtCodigoBanco.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub AbreConsultaPlanoConta()
        Try
            'Esse procedimento abre o form de consulta do
            'plano de conta
            If frm_financeiro_contas.optCreditoContas.Checked = True Then
                ' The credit option on the calling form chooses the revenue plan; otherwise the
                ' expense plan is used.
                FormChamadaPlanoConta = "gw_planoreceita"
            Else
                FormChamadaPlanoConta = "gw_planodespesa"
            End If
            FormSelecionaPlanoConta = "FINANCEIRO LANCAMENTO DE CONTAS ALTERACAO CONTAS"
            frm_seleciona_plano_conta.ShowDialog()
            ' Cleared once the modal picker has closed, so the table choice does not linger for
            ' later callers.
            FormChamadaPlanoConta = ""
            txtPlano1.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub NovoForm()
        Try
            grdViewContas = frm_financeiro_contas.grdViewContas
            ' Stops at the first ticked row whose Status is not PENDENTE and disables amounts and
            ' bank code, so a mixed selection can only have dates and plan edited.
            For i As Integer = 0 To grdViewContas.RowCount - 1
                'verifica se o registro esta marcado
                If (grdViewContas.GetRowCellValue(i, "Check")).ToString = "1" Then
                    'verifica o status das contas
                    If ((grdViewContas.GetRowCellValue(i, "Status")).ToString <> "PENDENTE") Then
                        txtValorBruto.Enabled = False
                        txtDesconto.Enabled = False
                        txtAcrescimo.Enabled = False
                        txtCodigoBanco.Enabled = False
                        Exit For
                    End If

                End If

            Next
            txtValorBruto.Text = ""
            txtDesconto.Text = ""
            txtAcrescimo.Text = ""
            lblTotal.Text = ""
            txtDataEmissao.Text = ""
            txtDataVencimento.Text = ""
            txtCodigoBanco.Text = ""
            lblNomeBanco.Text = ""
            txtPlano1.Text = ""
            lblPlano2.Text = ""
            lblPlano3.Text = ""
            lblPlano4.Text = ""
            ' Focus goes to the first box that is still editable.
            If txtValorBruto.Enabled = True Then
                txtValorBruto.Select()
            Else
                txtDataEmissao.Select()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub GravarContas()
        'Esse procedimento grava as contas selecionadas
        Try
            If IsNothing(contas) Then
                contas = New cls_financeiro_contas
            End If
            Dim i As Integer
            ' Only rows whose Check cell is "1" are updated, one account at a time.
            For i = 0 To grdViewContas.RowCount - 1
                If (grdViewContas.GetRowCellValue(i, "Check")).ToString = "1" Then
                    contas.DadosGerais.IdLojaCadastro = Idloja
                    ' The control number column identifies the stored account that
                    ' CarregaVariaveisConta loads.
                    contas.DadosGerais.IdConta = (grdViewContas.GetRowCellValue(i, "Nº Ctrl")).ToString
                    Try
                        ' Loading the stored values first means any field skipped below keeps its
                        ' saved value.
                        contas.CarregaVariaveisConta()
                        'trata os valores

                        If IsNumeric(lblTotal.Text) Then
                            If lblTotal.Text > 0 Then
                                contas.Valores.ValorBruto = txtValorBruto.Text
                                contas.Valores.Desconto = txtDesconto.Text
                                contas.Valores.Acrescimo = txtAcrescimo.Text
                                contas.Valores.ValorLiquido = lblTotal.Text
                            End If
                        End If
                        'trata as datas
                        If IsDate(txtDataEmissao.Text) Then
                            contas.Datas.DataEmissao = txtDataEmissao.Text
                        End If
                        If IsDate(txtDataVencimento.Text) Then
                            contas.Datas.DataVencimento = txtDataVencimento.Text
                        End If
                        'trata o banco
                        If IsNumeric(txtCodigoBanco.Text) = True And lblNomeBanco.Text <> "" Then
                            contas.DadosBanco.CodigoBanco = txtCodigoBanco.Text
                            contas.DadosBanco.NomeBanco = lblNomeBanco.Text
                        End If

                        'trata o plano de contas
                        If txtPlano1.Text <> "" And lblPlano2.Text <> "" Then
                            contas.CredorDevedor.PlanoConta1 = txtPlano1.Text
                            contas.CredorDevedor.PlanoConta2 = lblPlano2.Text
                            contas.CredorDevedor.PlanoConta3 = lblPlano3.Text
                            contas.CredorDevedor.PlanoConta4 = lblPlano4.Text
                        End If

                        'grava os valores finais
                        contas.GravaConta()
                    Catch ex As Exception
                        ' A failure stops the loop and closes the form; rows saved before it stay
                        ' saved and later rows are not processed.
                        MsgBox(ex.Message, vbCritical, "Gw")
                        VoltaTela()
                        Exit Sub
                    End Try

                End If

            Next
            ' Shown whenever the loop finishes, even when no row was ticked.
            MsgBox("Operação concluída com sucesso!", vbInformation, "Gw")
            VoltaTela()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub VoltaTela()
        Me.Close()

    End Sub
    Private Sub frm_financeiro_edita_contas_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Esse procedimento é dedicado a captar as teclas de atalho

        If Me.Enabled = False Then Exit Sub
        ' Shortcuts are ignored while the form is disabled; F5 saves and Escape closes.
        If e.KeyCode = Keys.F5 Then
            GravarContas()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub

    Private Sub frm_financeiro_edita_contas_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        NovoForm()
    End Sub

    Private Sub txtValorBruto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorBruto.KeyPress
        Try
            'chama a funcao que trata o valor monetario
            Dim ctlTexto As DevExpress.XtraEditors.TextEdit
            ' Errors in this filter are swallowed, so a bad keystroke never raises; only the gross
            ' value box uses it.
            ctlTexto = sender
            e.KeyChar = ValidaValorMonetarioDigitacao(e, ctlTexto.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One handler for all three amount boxes keeps the total current on every change.
    ''' </summary>
    Private Sub txtValorBruto_EditValueChanged(sender As Object, e As EventArgs) Handles txtValorBruto.EditValueChanged, txtDesconto.EditValueChanged, txtAcrescimo.EditValueChanged
        'recalcula os campos de valores
        CalculaCampos()
    End Sub

    Private Sub txtCodigoBanco_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoBanco.EditValueChanged
        'carrega o nome do banco
        If IsNumeric(txtCodigoBanco.Text) <> True Then
            txtCodigoBanco.Text = ""
        End If
        ConsultaBanco()
    End Sub

    Private Sub txtCodigoBanco_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoBanco.KeyDown
        If e.KeyCode = Keys.F2 Then
            AbreformBanco()
        End If
    End Sub

    Private Sub txtCodigoBanco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoBanco.KeyPress
        ' The typed key is replaced by whatever SomenteNumeros returns.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtPlano1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPlano1.KeyDown
        ' F2 in the first plan box opens the chart-of-accounts picker.
        If e.KeyCode = Keys.F2 Then
            AbreConsultaPlanoConta()
        End If
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        ' Same action as the F5 shortcut.
        GravarContas()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        ' Same action as the Escape shortcut.
        VoltaTela()
    End Sub
End Class
