Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks

Partial Public Class frm_email
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub CriaEstruturaGrid()
        For Each grade As DevExpress.XtraGrid.Views.Grid.GridView In {grdViewPendente, grdViewPreenchidas, grdViewProdutoPreenchidos}
            grade.OptionsBehavior.Editable = False
            grade.OptionsView.ShowGroupPanel = False
        Next
    End Sub

    ' Cotações enviadas aos fornecedores e ainda não preenchidas.
    Private Sub CarregaInformacoesCotacaoEnviadas()
        grdControlPendente.DataSource = New cls_compras_cotacao_email With {.IdLojaCadastro = Idloja}.CarregaInformacoesCotacaoEnviadas()
        grdViewPendente.BestFitColumns()
    End Sub

    ' Cotações que os fornecedores já preencheram.
    Private Sub CarregaInformacoesPreenchidas()
        grdControlPreenchidas.DataSource = New cls_compras_cotacao_email With {.IdLojaCadastro = Idloja}.CarregaInformacoesCotacaoPreenchidas()
        grdViewPreenchidas.BestFitColumns()
    End Sub

    Private Sub LimparTela()
        For Each campo As DevExpress.XtraEditors.BaseEdit In {txtRementente, txtCopia, txtAssunto, txtCorpoEmail}
            campo.Text = ""
        Next
        grdControlFornecedoresCotacao.DataSource = Nothing
    End Sub

    ' A chave que o corpo do e-mail da cotação deve conter; o envio troca-a pelo link de cada fornecedor.
    Private Sub CarregaCombo()
        txtLink.Text = If(FormChamaEmail = "COTACAO", "{LINK PARA PREENCHIMENTO}", "")
        CarregaInformacoesEmail()
    End Sub

    ' Os vendedores (contatos de compras) do fornecedor, como "nome|email|id", na lista da coluna Vendedor.
    Private Sub CarregaComboLista(ByVal codigoFornecedor As Double)
        Dim lista As DevExpress.XtraEditors.Repository.RepositoryItemComboBox = TryCast(grdViewFornecedoresCotacao.Columns("Vendedor").ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox)
        If lista Is Nothing Then Exit Sub
        lista.Items.Clear()
        For Each contato As DataRow In ConsultaMysqlParametros("SELECT id, nome_contato, email FROM gw_contatos_gerais WHERE excluido = 0 AND idloja = @p0 AND codigo_setor = @p1 AND (descricao_setor = 'Cadastro Fornecedores' OR descricao_setor = 'Fornecedores') AND tipo_contato = 'COMPRAS'", Idloja, codigoFornecedor).Rows
            lista.Items.Add(contato("nome_contato") & "|" & contato("email") & "|" & contato("id"))
        Next
    End Sub

    ' Guarda o vendedor e o e-mail do fornecedor para os próximos envios (favorito 'Envio Email Fornecedor').
    Private Sub GravaEmailFavoritoFornecedor(ByVal codigoFornecedor As Object, ByVal email As Object, ByVal vendedor As Object)
        GravaFavoritoSetor("Envio Email Fornecedor", vendedor & "", email & "", codigoFornecedor & "")
    End Sub

    ' Guarda o corpo do e-mail do remetente (favorito 'Compras Conteúdo').
    Private Sub GravaFavorito()
        If Not VerificaEmailRementente() Then Exit Sub
        GravaFavoritoSetor("Compras Conteúdo", txtCorpoEmail.Text, txtRementente.Text, "0")
        MsgBox("Favorito gravado com sucesso!", MsgBoxStyle.Information, "Gw")
    End Sub

    Private Sub GravaFavoritoSetor(ByVal setor As String, ByVal conteudo As String, ByVal email As String, ByVal codigoFornecedor As String)
        Dim chave As String = If(setor = "Compras Conteúdo", "email", "codigo_fornecedor")
        Dim valorChave As String = If(setor = "Compras Conteúdo", email, codigoFornecedor)
        If ConsultaMysqlParametros("SELECT id FROM gw_favorito WHERE excluido = 0 AND idloja = @p0 AND setor = @p1 AND " & chave & " = @p2", Idloja, setor, valorChave).Rows.Count > 0 Then
            ConsultaMysqlParametros("UPDATE gw_favorito SET conteudo = @p3, email = @p4, codigo_operador = @p5 WHERE excluido = 0 AND idloja = @p0 AND setor = @p1 AND " & chave & " = @p2", Idloja, setor, valorChave, conteudo, email, CodigoUsuarioAbertura)
        Else
            ConsultaMysqlParametros("INSERT INTO gw_favorito (idloja, setor, conteudo, email, codigo_fornecedor, codigo_operador) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", Idloja, setor, conteudo, email, Val(codigoFornecedor), CodigoUsuarioAbertura)
        End If
    End Sub

    ' O pedido do fornecedor (já na grade de envio) em PDF, por produto (0) ou como lançado (1).
    Private Sub ImprimirRelatorioPedido(ByVal numeroCotacao As Double, ByVal opcaoLancamento As Integer, ByVal numeroPedido As Double)
        If opcaoLancamento = 0 Then grdViewCotacaoFornecedorEnvio.Columns("Descrição").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        caminhoPedidoRealizado = Application.StartupPath & "\Temp\Pedido_Compra_" & numeroCotacao & "_" & numeroPedido & ".pdf"
        Dim link As New PrintableComponentLink(New PrintingSystem) With {.Component = grdControlCotacaoFornecedorEnvio}
        link.CreateDocument()
        link.PrintingSystem.ExportToPdf(caminhoPedidoRealizado)
    End Sub

    ' O anexo do fornecedor em foco, aberto para conferência antes do envio.
    Private Sub VisualizarDocumento()
        If grdViewFornecedoresCotacao.RowCount = 0 Then Exit Sub
        Dim arquivo As String = CriaArquivosParaEnvio(grdViewFornecedoresCotacao.GetFocusedRowCellValue("Id"), grdViewFornecedoresCotacao.GetFocusedRowCellValue("Fantasia") & "")
        If arquivo <> "" Then Process.Start(arquivo)
    End Sub

    ' Envia a cada fornecedor marcado: na cotação o link de preenchimento gravado no provedor, no pedido finalizado o PDF do pedido.
    Private Sub EnviarEmail()
        Try
            If Not VerificaGridFornecedor() Then
                MsgBox("Nenhum fornecedor selecionado para o envio.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If Not VerificaEmailRementente() Then Exit Sub
            If FormChamaEmail = "COTACAO" AndAlso Not txtCorpoEmail.Text.Contains("{LINK PARA PREENCHIMENTO}") Then
                MsgBox("O corpo do email deve conter a chave {LINK PARA PREENCHIMENTO}.", MsgBoxStyle.Critical, "Gw")
                txtCorpoEmail.Focus()
                Exit Sub
            End If
            Dim envio As New EnviaEmail
            Dim enviados As Integer = 0
            For i As Integer = 0 To grdViewFornecedoresCotacao.RowCount - 1
                If grdViewFornecedoresCotacao.GetRowCellValue(i, "Enviar") & "" <> "1" Then Continue For
                If Not ValidaFornecedorEnviarEmail(i) Then Exit Sub
                Dim codigo As String = grdViewFornecedoresCotacao.GetRowCellValue(i, "Id") & ""
                Dim email As String = grdViewFornecedoresCotacao.GetRowCellValue(i, "Email") & ""
                Dim corpo As String = Replace(txtCorpoEmail.Text, vbNewLine, "<br />")
                Dim anexo As String = ""
                cotacao = New cls_compras_cotacao_email With {.IdLojaCadastro = Idloja, .CodigoFornecedor = codigo, .EmailComprador = txtRementente.Text, .EmailVendedor = email,
                                                              .NomeVendedor = grdViewFornecedoresCotacao.GetRowCellValue(i, "Vendedor") & "", .EnviarUltPreco = chkUltimoValor.Checked}
                If FormChamaEmail = "COTACAO" Then
                    cotacao.NumeroCotacao = frm_cotacao_compras.txtNumeroCotacao.Text
                    corpo = Replace(corpo, "{LINK PARA PREENCHIMENTO}", cotacao.GravaDadosProvedor())
                Else
                    anexo = CriaArquivosParaEnvio(codigo, grdViewFornecedoresCotacao.GetRowCellValue(i, "Fantasia") & "")
                End If
                If Not envio.EnvioEmail(txtRementente.Text, email, txtAssunto.Text, corpo, txtCopia.Text, chkReceberConfirmacaoEmail.Checked, chkReceberCopia.Checked, anexo) Then Exit Sub
                If FormChamaEmail = "COTACAO" Then cotacao.EditaDadosEnvio()
                enviados += 1
            Next
            cotacao = Nothing
            MsgBox(enviados & " email(s) enviado(s) com sucesso!", MsgBoxStyle.Information, "Gw")
            CarregaInformacoesCotacaoEnviadas()
        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbNewLine & ex.Message & vbNewLine & ".", MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub Voltar()
        Me.Close()
    End Sub

End Class
