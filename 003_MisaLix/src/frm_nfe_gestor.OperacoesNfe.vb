Partial Public Class frm_nfe_gestor
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Lists the emitted notes by emission date (porData) or by the criterion under the search option.
    ''' </summary>
    Public Sub ConsultaNotaFiscal(ByVal porData As Boolean)
        Try
            If porData AndAlso (Not IsDate(dtpInicial.EditValue) OrElse Not IsDate(dtpFinal.EditValue)) Then
                MsgBox("Período inválido,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If Not porData AndAlso Trim(txtCriterioProcura.Text) = "" Then
                MsgBox("Necessário informar o critério da procura,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCriterioProcura.Focus()
                Exit Sub
            End If
            If IsNothing(nfe) Then nfe = New cls_nfe
            nfe.Indentificacao.IdLojaCadastro = mdllicenca.Idloja
            Try
                grdControlNfe.DataSource = nfe.ConsultaNotaFiscal(porData, cmbOpcaoProcura.Text, Trim(txtCriterioProcura.Text), CDate(If(dtpInicial.EditValue, Date.Now)), CDate(If(dtpFinal.EditValue, Date.Now)))
                grdViewNfe.BestFitColumns()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            End Try
            nfe = Nothing
            CarregaProdutoNFe()
            CarregaDuplicatas()
            CarregaEventosNFe()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The control number of the note under the cursor, or 0.
    ''' </summary>
    Private Function NumeroControleSelecionado() As Double
        Dim dr As DataRow = grdViewNfe.GetFocusedDataRow
        If IsNothing(dr) Then Return 0
        Return CDbl(dr("Nº Ctrl"))
    End Function

    Public Sub CarregaProdutoNFe()
        CarregaDetalhe(grdControlProduto, Function(n) n.CarregaProdutoNfeEmissao)
    End Sub

    Public Sub CarregaDuplicatas()
        CarregaDetalhe(grdControlDuplicata, Function(n) n.CarregaDuplicatas)
    End Sub

    Public Sub CarregaEventosNFe()
        CarregaDetalhe(grdControlEventos, Function(n) n.CarregaEventosNFe)
    End Sub

    ''' <summary>
    ''' Fills a detail tab's grid with what the query reads of the note under the cursor.
    ''' </summary>
    Private Sub CarregaDetalhe(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal consulta As Func(Of cls_nfe, DataTable))
        Try
            grid.DataSource = Nothing
            If NumeroControleSelecionado() <= 0 Then Exit Sub
            nfe = New cls_nfe
            nfe.Indentificacao.IdLojaCadastro = mdllicenca.Idloja
            nfe.Indentificacao.NumeroControle = NumeroControleSelecionado()
            grid.DataSource = consulta(nfe)
            nfe = Nothing
        Catch ex As Exception
            nfe = Nothing
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Ticks (True) or clears every note of the list.
    ''' </summary>
    Public Sub HabilitaDesabilita(ByVal marcar As Boolean)
        Try
            For i As Integer = 0 To grdViewNfe.RowCount - 1
                grdViewNfe.SetRowCellValue(i, "Check", IIf(marcar, "1", "0"))
            Next
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the note under the cursor (cancelamento) with the operator's reason.
    ''' </summary>
    Public Sub ExcluirNFe()
        RegistraEventoNota(NFeEvento.CANCELAMENTO_NFE, "Informe o motivo do cancelamento (mínimo 15 caracteres):", "Você confirma o cancelamento desta nota fiscal?")
    End Sub

    ''' <summary>
    ''' Sends a correction letter (carta de correção) for the note under the cursor.
    ''' </summary>
    Public Sub CartaCorrecao()
        RegistraEventoNota(NFeEvento.CARTA_CORRECAO, "Informe a correção (mínimo 15 caracteres):", "Você confirma o envio desta carta de correção?")
    End Sub

    Private Sub RegistraEventoNota(ByVal setor As NFeEvento, ByVal pergunta As String, ByVal confirmacao As String)
        Try
            Dim dr As DataRow = grdViewNfe.GetFocusedDataRow
            If IsNothing(dr) Then
                MsgBox("Necessário selecionar a nota fiscal,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If dr("Excluída").ToString = "SIM" Then
                MsgBox("Esta nota fiscal já foi cancelada,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim texto As String = Trim(RemoveAcentos(InputBox(pergunta, "Gw")))
            If Len(texto) < 15 Then
                MsgBox("Mínimo de 15 caracteres,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox(confirmacao, MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then Exit Sub
            If IsNothing(nfe) Then nfe = New cls_nfe
            nfe.Indentificacao.IdLojaCadastro = mdllicenca.Idloja
            nfe.Indentificacao.NumeroControle = CDbl(dr("Nº Ctrl"))
            Me.Enabled = False
            Try
                nfe.RegistraEvento(setor, texto)
            Catch ex As Exception
                Me.Enabled = True
                nfe = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            Me.Enabled = True
            nfe = Nothing
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            ConsultaNotaFiscal(True)
        Catch ex As Exception
            Me.Enabled = True
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub InutilizacaoNFe()
        Try
            frm_nfe_inutilizacao.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Brings the DANFE of the note under the cursor from the server and opens it.
    ''' </summary>
    Public Sub ImprimirDanfe()
        Try
            Dim dr As DataRow = grdViewNfe.GetFocusedDataRow
            If IsNothing(dr) Then
                MsgBox("Necessário selecionar a nota fiscal,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If IsNothing(nfe) Then nfe = New cls_nfe
            Try
                nfe.Indentificacao.IdLojaCadastro = mdllicenca.Idloja
                nfe.Indentificacao.NumeroControle = CDbl(dr("Nº Ctrl"))
                nfe.Indentificacao.CarregaDadosIndentificacao()
                If Not nfe.BaixaArquivosNota(Application.StartupPath & "\Tempimg") Then Throw New Exception("Não foi possível obter a danfe desta nota no servidor,operação cancelada!")
                Process.Start(Application.StartupPath & "\Tempimg\" & nfe.Indentificacao.ChaveNfe & ".pdf")
            Catch ex As Exception
                nfe = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            nfe = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
