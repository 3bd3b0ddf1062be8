' Event handlers for the boleto management form, each passing its work to the form's other
' methods: querying accounts, generating the remittance file, reading a return file, bulk enabling
' or disabling boletos, and the manual discount and write-off actions on anticipated accounts. Two
' routines here also change data through the shared financeiro field (a
' GwFinanceiro.cls_financeiro_contas), stamping it with Idloja before each call and setting it
' back to Nothing afterwards. Editing a cell in grdViewBoletos saves that row's boleto
' instructions at once through AlteraDadosConta. The return grid's status and occurrence code set
' the colours of each of its cells.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class frm_financeiro_gestor_boletos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Applies a manual discount to the focused row of grdViewAntecipacao, using that row's id and
    ''' antecipada_lote columns, and then reloads the grid. Each check (a row exists, the value is
    ''' numeric, the value is not negative, the user confirms) ends the routine before anything
    ''' changes.
    ''' </summary>
    Public Sub DescontoSobreConta()
        Try
            Dim strValor As String = ""
            If (grdViewAntecipacao.RowCount <= 0) Then Exit Sub
            Dim _Linha = grdViewAntecipacao.GetFocusedDataRow()
            If (IsNothing(_Linha)) Then Exit Sub
            strValor = InputBox("Informe o desconto manual da conta nº: " & _Linha("id").ToString, "Antecipação")
            ' If the InputBox is cancelled it returns an empty string, which fails IsNumeric and
            ' shows the invalid-value message. CDec then parses the text with the current culture,
            ' so the decimal separator typed must match it.
            If Not (IsNumeric(strValor)) Then
                MsgBox("Valor do desconto inválido!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If CDec(strValor) < 0 Then
                MsgBox("Valor do desconto inválido!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MessageBox.Show("Você confirma o desconto de R$ " & FormataMoedaBrasil2CasasDecimais(strValor) & " na conta nº: " & _Linha("id").ToString & " ?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then Exit Sub
            ' The existing financeiro is reused if set. On failure the Catch below does not clear
            ' it, so the next call goes on with that same object.
            If IsNothing(financeiro) Then financeiro = New GwFinanceiro.cls_financeiro_contas
            financeiro.DadosGerais.IdLojaCadastro = Idloja
            ' The lot id and the account id are read as text and converted with CLng. An empty or
            ' non-numeric cell throws, and the message is shown by the Catch, so no discount is
            ' sent.
            financeiro.AntecipacaoDescontoManualConta(CLng(_Linha("antecipada_lote").ToString), CDec(strValor), CLng(_Linha("id").ToString))
            financeiro = Nothing
            ' Reloads the grid so the new discount appears before the success message.
            ConsultaAntecipacao()
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Sends the row's id, both instruction fields and the occurrence value to
    ''' AlteraInstrucaoBoleto through a newly created financeiro. The object is set to Nothing on
    ''' both success and failure, so later callers never see this one.
    ''' </summary>
    Public Sub AlteraDadosConta(ByVal drLinha As System.Data.DataRow)
        Try
            If IsNothing(drLinha) Then Exit Sub
            financeiro = New GwFinanceiro.cls_financeiro_contas
            financeiro.DadosGerais.IdLojaCadastro = Idloja
            financeiro.DadosGerais.IdConta = drLinha("id").ToString
            financeiro.Boleto.InstrucaoBoleto1 = drLinha("boleto_instrucao1").ToString
            financeiro.Boleto.InstrucaoBoleto2 = drLinha("boleto_instrucao2").ToString
            financeiro.Boleto.Ocorrencia = drLinha("boleto_ocorrencia").ToString
            financeiro.AlteraInstrucaoBoleto()
            financeiro = Nothing
        Catch ex As Exception
            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form and puts focus on the search-option combo. Any exception is swallowed
    ''' without a message.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            NovoForm()
            cboOpcaoProcura.Select()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Every close request is cancelled here and sent to VoltaTela. The window's close button
    ''' therefore behaves like Escape and btnVoltar, and this handler never lets the form close on
    ''' its own.
    ''' </summary>
    Private Sub frm_financeiro_gestor_boletos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        VoltaTela()
    End Sub

    ''' <summary>
    ''' The shortcuts only work while the form is enabled. F3 resets the form, Escape goes back and
    ''' F5 generates the remittance file.
    ''' </summary>
    Private Sub frm_financeiro_gestor_boletos_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = True Then
            If e.KeyCode = Keys.F3 Then NovoForm()
            If e.KeyCode = Keys.Escape Then VoltaTela()
            If e.KeyCode = Keys.F5 Then GeraArquivoRemessa()
        End If
    End Sub

    ''' <summary>
    ''' Only runs when the form becomes visible, so each time it is shown again it starts from a
    ''' fresh state. Hiding it does nothing.
    ''' </summary>
    Private Sub frm_financeiro_gestor_boletos_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then NovoFormLoad()
    End Sub

    Private Sub btnConsultaConta_Click(sender As Object, e As EventArgs) Handles btnConsultaConta.Click
        ConsultaContas()
    End Sub

    Private Sub cboOpcaoProcura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOpcaoProcura.SelectedIndexChanged
        OcultaCamposOpcaoProcura()
    End Sub

    ''' <summary>
    ''' Pressing Enter in the final-date field runs the same query as the button.
    ''' </summary>
    Private Sub dtpFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFinal.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            ConsultaContas()
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the criteria field runs the account query.
    ''' </summary>
    Private Sub txtCriterio_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCriterio.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            ConsultaContas()
        End If
    End Sub

    Private Sub btnGerarArquivo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerarArquivo.ItemClick
        GeraArquivoRemessa()
    End Sub

    Private Sub btnHabilitarTodos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHabilitarTodos.ItemClick
        HabilitaDesabilitaBoletos(True)
    End Sub

    Private Sub btnDesabilitarTodos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDesabilitarTodos.ItemClick
        HabilitaDesabilitaBoletos(False)
    End Sub

    Private Sub btnDiretorioAbrir_Click(sender As Object, e As EventArgs) Handles btnDiretorioAbrir.Click
        SelecionaPastaPadrao()
    End Sub

    Private Sub btnArquivoRetorno_Click(sender As Object, e As EventArgs) Handles btnArquivoRetorno.Click
        ArquivoRetorno()
    End Sub

    Private Sub btnBaixarContas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBaixarContas.ItemClick
        BaixaContas()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub tabGeral_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles tabGeral.SelectedPageChanged
        ' OcultaBotoes is given the tab page's caption, so renaming a page's Text changes which
        ' buttons it shows.
        OcultaBotoes(e.Page.Text)
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoForm()
    End Sub

    ''' <summary>
    ''' Runs after any cell edit, whichever column changed. It saves the focused row, not
    ''' e.RowHandle, and every change sends all three instruction fields.
    ''' </summary>
    Private Sub grdViewBoletos_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdViewBoletos.CellValueChanged
        Try
            Dim _Linha = grdViewBoletos.GetFocusedDataRow()
            If IsNothing(_Linha) Then Exit Sub
            AlteraDadosConta(_Linha)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub cboFiltroAntecipacao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFiltroAntecipacao.SelectedIndexChanged
        OcultaCamposAntecipacao()
    End Sub

    Private Sub btnFiltroAntecipacao_Click(sender As Object, e As EventArgs) Handles btnFiltroAntecipacao.Click
        ConsultaAntecipacao()
    End Sub

    Private Sub btnImpressao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImpressao.ItemClick
        ImpressaoAntecipacao()
    End Sub

    Private Sub btnGravarAntecipacaoTemp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravarAntecipacaoTemp.ItemClick
        ApenasIncluirBoletosAntecipados()
    End Sub

    Private Sub btnDescontoSobreLote_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDescontoSobreLote.ItemClick
        DescontoManualLote()
    End Sub

    Private Sub btnDescontoSobreConta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDescontoSobreConta.ItemClick
        DescontoSobreConta()
    End Sub

    Private Sub btnBaixaManualAntecipacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBaixaManualAntecipacao.ItemClick
        BaixaManualAntecipacao()
    End Sub

    ''' <summary>
    ''' Colours cells of the return grid. A COMPENSADA row is orange and a NÃO ENCONTRADA row is
    ''' dark red. For other statuses the data_credito cell gets white text on white, which hides its
    ''' value. The second block can then override that.
    ''' </summary>
    Private Sub grdViewRetorno_RowCellStyl(sender As Object, e As RowCellStyleEventArgs) Handles grdViewRetorno.RowCellStyle
        Try
            If (grdViewRetorno.RowCount <= 0) Then Exit Sub
            ' Negative handles are not data rows, so they have no status to read.
            If (e.RowHandle < 0) Then Exit Sub

            If (grdViewRetorno.GetRowCellValue(e.RowHandle, "status")).ToString = "COMPENSADA" Then
                e.Appearance.BackColor = System.Drawing.Color.DarkOrange
                e.Appearance.ForeColor = System.Drawing.Color.White
            ElseIf (grdViewRetorno.GetRowCellValue(e.RowHandle, "status")).ToString = "NÃO ENCONTRADA" Then
                e.Appearance.BackColor = System.Drawing.Color.DarkRed
                e.Appearance.ForeColor = System.Drawing.Color.White
            ElseIf (e.Column.FieldName = "data_credito") Then
                e.Appearance.BackColor = System.Drawing.Color.White
                e.Appearance.ForeColor = System.Drawing.Color.White
            End If

            ' In VB, And binds more tightly than Or, so each line is one pair: PENDENTE together
            ' with one occurrence prefix. Mid(..., 1, 2) takes the first two characters. For
            ' example, PENDENTE with "06..." paints the row dark green, while PENDENTE with
            ' "02..." keeps the hidden data_credito from above.
            If ((grdViewRetorno.GetRowCellValue(e.RowHandle, "status")).ToString = "PENDENTE" And Mid((grdViewRetorno.GetRowCellValue(e.RowHandle, "descricao_ocorrencia")).ToString, 1, 2) = "06" Or
                (grdViewRetorno.GetRowCellValue(e.RowHandle, "status")).ToString = "PENDENTE" And Mid((grdViewRetorno.GetRowCellValue(e.RowHandle, "descricao_ocorrencia")).ToString, 1, 2) = "47" Or
                (grdViewRetorno.GetRowCellValue(e.RowHandle, "status")).ToString = "PENDENTE" And Mid((grdViewRetorno.GetRowCellValue(e.RowHandle, "descricao_ocorrencia")).ToString, 1, 2) = "07" Or
                (grdViewRetorno.GetRowCellValue(e.RowHandle, "status")).ToString = "PENDENTE" And Mid((grdViewRetorno.GetRowCellValue(e.RowHandle, "descricao_ocorrencia")).ToString, 1, 2) = "08" Or
                (grdViewRetorno.GetRowCellValue(e.RowHandle, "status")).ToString = "PENDENTE" And Mid((grdViewRetorno.GetRowCellValue(e.RowHandle, "descricao_ocorrencia")).ToString, 1, 2) = "10") Then
                e.Appearance.BackColor = System.Drawing.Color.DarkGreen
                e.Appearance.ForeColor = System.Drawing.Color.White
                ' On green rows the credit date is shown as black on white, so it stays readable.
                If (e.Column.FieldName = "data_credito") Then
                    e.Appearance.BackColor = System.Drawing.Color.White
                    e.Appearance.ForeColor = System.Drawing.Color.Black
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


End Class
