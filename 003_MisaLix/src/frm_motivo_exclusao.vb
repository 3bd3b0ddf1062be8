''' <summary>
''' Collects a written reason before deleting a purchase quotation, returning a goods requisition,
''' or deleting a digital-archive document, folder, drawer or archive. The global
''' FormChamaMotivoExclusao selects the operation and must be set before the form loads, because
''' Load calls SelecionaNumero, which copies the target identifiers from the calling forms and picks
''' which command group and title to show. Excluir validates and normalizes the reason, then
''' dispatches on the same string to the matching business class. Excluir closes the form through
''' Voltar only when that call does not throw. Voltar otherwise asks for confirmation whenever a
''' reason has been typed.
''' </summary>
Public Class frm_motivo_exclusao

    Private cotacaoCompra As cls_compras_pedido
    Private requisicaoMercadoria As New cls_requisicao_estoque
    Private InsersaoArquivoDigital As cls_insersao_arquivo_digital
    Private CadastroArquivoDigital As cls_cadastro_arquivo_digital
    ''' <summary>
    ''' Filled by SelecionaNumero for the quotation and requisition cases only; it stays 0 for the
    ''' archive cases, which identify their target by the name fields below.
    ''' </summary>
    Private vNumeroExcluir As Double
    ''' <summary>
    ''' These four names come from frm_inserir_arquivo and are set only for the archive cases.
    ''' </summary>
    Private vArquivoExcluir As String
    Private vGavetaExcluir As String
    Private vPastaExcluir As String
    Private vDocumentoExcluir As String

    Private Sub LimpaTela()
        Try


            Me.txtMotivo.Text = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub Excluir()
        Try

            If Not IsNumeric(Me.vNumeroExcluir) Then
                MsgBox("Não foi informado número para exclusão. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Me.Voltar()
                Exit Sub
            End If

            ' The zero check is skipped for the archive cases because they never set
            ' vNumeroExcluir, so it is always 0 there.
            If FormChamaMotivoExclusao <> "ARQUIVO DIGITAL INSERÇÃO DOCUMENTO" And FormChamaMotivoExclusao <> "ARQUIVO DIGITAL INSERÇÃO PASTA" And FormChamaMotivoExclusao <> "ARQUIVO DIGITAL INSERÇÃO GAVETA" And FormChamaMotivoExclusao <> "ARQUIVO DIGITAL INSERÇÃO ARQUIVO" Then
                If Me.vNumeroExcluir = 0 Then
                    MsgBox("Não informado número para ser excluído. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                    Me.Voltar()
                    Exit Sub
                End If
            End If

            ' The reason is upper-cased, stripped of accents and trimmed, and written back into
            ' the textbox before validation, so the checks and the stored value both use the
            ' normalized text. For example, "  não tem  " becomes "NAO TEM", which has 7
            ' characters and fails the next check.
            Me.txtMotivo.Text = Trim(RemoveAcentos(UCase(Me.txtMotivo.Text)))
            If Me.txtMotivo.Text = "" Then
                MsgBox("Nenhum motivo para a exclusão foi informado. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtMotivo.Focus()
                Exit Sub
            End If

            ' The minimum of 8 characters is counted after trimming, so surrounding spaces do not
            ' count.
            If Me.txtMotivo.Text.Length < 8 Then
                MsgBox("Digite no minímo 8 caracteres para exclusão. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtMotivo.Focus()
                Exit Sub
            End If

            ' A value that matches no case falls through to Voltar(True), which closes the form
            ' without deleting anything.
            Select Case FormChamaMotivoExclusao

                Case "COTACAO COMPRA"
                    Me.cotacaoCompra = New cls_compras_pedido
                    Me.cotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
                    Me.cotacaoCompra.numero_cotacao = Me.vNumeroExcluir
                    Me.cotacaoCompra.excluido_motivo = txtMotivo.Text

                    ' Business errors are shown and the method exits, so the form stays open with
                    ' the reason intact for a retry instead of reaching Voltar(True).
                    Try
                        Me.cotacaoCompra.ExcluirCotacao()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try

                Case "REQUISICAO MERCADORIA RETORNO"
                    Me.requisicaoMercadoria = New cls_requisicao_estoque
                    Try
                        ' Besides the requisition's own motivo_retorno, a copy is kept in a
                        ' global, cut to at most 99 characters by Mid starting at position 1.
                        mdllicenca.MotivoRetornoRequisicao = Mid(RemoveAcentos(Me.txtMotivo.Text), 1, 99)
                        Me.requisicaoMercadoria.DadosGerais.IdLojaCadastro = mdllicenca.Idloja
                        Me.requisicaoMercadoria.DadosGerais.NumeroRequisicao = Me.vNumeroExcluir
                        Me.requisicaoMercadoria.DadosGerais.retorno = 1
                        Me.requisicaoMercadoria.DadosGerais.motivo_retorno = Me.txtMotivo.Text
                        Me.requisicaoMercadoria.RetornarRequisicaoRealizada()
                        ' The caller's requisition number is reset only after a successful return,
                        ' so a later open of this form does not pick up the same number again.
                        frm_requisicao_mercadoria.vNumeroRequisicaoMercadoriaRetorno = 0
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try


                Case "ARQUIVO DIGITAL INSERÇÃO DOCUMENTO"
                    ' An existing instance is reused. Because it is set to Nothing only after
                    ' success, a failed attempt leaves it with the previous values, and the next
                    ' attempt overwrites them.
                    If IsNothing(InsersaoArquivoDigital) Then
                        InsersaoArquivoDigital = New cls_insersao_arquivo_digital
                    End If


                    Try
                        Me.InsersaoArquivoDigital.idLojaCadastro = mdllicenca.Idloja
                        Me.InsersaoArquivoDigital.nome_arquivo = Me.vArquivoExcluir
                        Me.InsersaoArquivoDigital.nome_gaveta = Me.vGavetaExcluir
                        Me.InsersaoArquivoDigital.nome_pasta = Me.vPastaExcluir
                        Me.InsersaoArquivoDigital.titulo = Me.vDocumentoExcluir
                        Me.InsersaoArquivoDigital.motivo_exclusao = Me.txtMotivo.Text
                        Me.InsersaoArquivoDigital.ExcluirDocumento()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                    InsersaoArquivoDigital = Nothing

                Case "ARQUIVO DIGITAL INSERÇÃO PASTA"
                    If IsNothing(CadastroArquivoDigital) Then
                        CadastroArquivoDigital = New cls_cadastro_arquivo_digital
                    End If

                    Try
                        CadastroArquivoDigital.idlojaArquivoDigitalPasta = mdllicenca.Idloja
                        CadastroArquivoDigital.nomearquivoArquivoDigitalPasta = Me.vArquivoExcluir
                        CadastroArquivoDigital.nomegavetaArquivoDigitalPasta = Me.vGavetaExcluir
                        CadastroArquivoDigital.nomepastaArquivoDigitalPasta = Me.vPastaExcluir
                        ' The argument to excluir selects the level: 2 for folder, 1 for drawer
                        ' and 0 for archive. Each case fills only the properties that belong to
                        ' its level.
                        CadastroArquivoDigital.excluir(2)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                    InsersaoArquivoDigital = Nothing

                Case "ARQUIVO DIGITAL INSERÇÃO GAVETA"
                    If IsNothing(CadastroArquivoDigital) Then
                        CadastroArquivoDigital = New cls_cadastro_arquivo_digital
                    End If

                    Try
                        CadastroArquivoDigital.idlojaArquivoDigitalGaveta = mdllicenca.Idloja
                        CadastroArquivoDigital.nomearquivoArquivoDigital = Me.vArquivoExcluir
                        CadastroArquivoDigital.nomegaveta = Me.vGavetaExcluir
                        CadastroArquivoDigital.excluir(1)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                    CadastroArquivoDigital = Nothing

                Case "ARQUIVO DIGITAL INSERÇÃO ARQUIVO"
                    If IsNothing(CadastroArquivoDigital) Then
                        CadastroArquivoDigital = New cls_cadastro_arquivo_digital
                    End If

                    Try
                        CadastroArquivoDigital.idlojaArquivoDigital = mdllicenca.Idloja
                        CadastroArquivoDigital.nomearquivo = Me.vArquivoExcluir
                        CadastroArquivoDigital.nomegaveta = Me.vGavetaExcluir
                        CadastroArquivoDigital.nomepastaArquivoDigitalPasta = Me.vPastaExcluir
                        CadastroArquivoDigital.excluir(0)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try

                    InsersaoArquivoDigital = Nothing
            End Select

            ' This is reached after a successful operation or an unmatched case, and it closes the
            ' form without asking for confirmation.
            Call Voltar(True)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' When excluido is True, the form closes directly. Otherwise confirmation is asked only if a
    ''' reason is typed, and DefaultButton2 makes "No" the default, so pressing Enter keeps the form
    ''' open.
    ''' </summary>
    Private Sub Voltar(Optional excluido As Boolean = False)
        Try
            If excluido = True Then
                Me.Close()
                Exit Sub
            End If

            If Me.txtMotivo.Text <> "" Then
                If MsgBox("Deseja realmente fechar o formulário ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Quotation deletion shows the rpGroupExcluir group (btnExcluir). The requisition and archive
    ''' cases show rpgGravar (btnGravar) instead. All these buttons end in Excluir, so only the
    ''' label and the F5 behaviour differ.
    ''' </summary>
    Public Sub SelecionaNumero()
        Try

            ' If the string matches no case, the identifiers keep their defaults (0 and Nothing),
            ' and Excluir rejects a zero number for the non-archive cases.
            Select Case FormChamaMotivoExclusao

                Case "COTACAO COMPRA"
                    Me.vNumeroExcluir = frm_cotacao_compras.vNumeroCotacaoExclusao
                    Me.rpGroupExcluir.Visible = True
                    Me.rpgGravar.Visible = False
                    Me.Text = "Motivo do Exclusão"

                Case "REQUISICAO MERCADORIA RETORNO"
                    Me.vNumeroExcluir = frm_requisicao_mercadoria.vNumeroRequisicaoMercadoriaRetorno
                    Me.rpGroupExcluir.Visible = False
                    Me.rpgGravar.Visible = True
                    Me.Text = "Motivo do Retorno"

                Case "ARQUIVO DIGITAL INSERÇÃO DOCUMENTO", "ARQUIVO DIGITAL INSERÇÃO PASTA", "ARQUIVO DIGITAL INSERÇÃO GAVETA", "ARQUIVO DIGITAL INSERÇÃO ARQUIVO"
                    Me.vArquivoExcluir = frm_inserir_arquivo.ArquivoPesquisa
                    Me.vGavetaExcluir = frm_inserir_arquivo.GavetaPesquisa
                    Me.vPastaExcluir = frm_inserir_arquivo.PastaPesquisa
                    Me.vDocumentoExcluir = frm_inserir_arquivo.DocumentoPesquisa
                    Me.rpGroupExcluir.Visible = False
                    Me.rpgGravar.Visible = True
                    Me.Text = "Motivo da Exclusão"
            End Select

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_motivo_exclusao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' F8 runs Excluir whichever command group is visible.
            If e.KeyCode = Keys.F8 Then
                Me.Excluir()
            End If

            ' Escape goes through the confirmation path, so a typed reason is not discarded
            ' without asking.
            If e.KeyCode = Keys.Escape Then
                Me.Voltar(False)
            End If

            ' F5 runs Excluir only while the rpgGravar group is visible, which excludes the
            ' quotation case.
            If e.KeyCode = Keys.F5 Then
                If Me.rpgGravar.Visible = True Then
                    Me.Excluir()
                End If

            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_motivo_exclusao_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The reason is cleared before SelecionaNumero runs.
            Me.txtMotivo.Text = ""
            Call SelecionaNumero()
            ' The company name shown in the header comes from mdllicenca, the same module that
            ' supplies Idloja to every operation in Excluir.
            Me.lblEmpresa.Caption = mdllicenca.NomeFantasia
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


#Region "Barras de Comando"


    ''' <summary>
    ''' btnExcluir is visible only for quotation deletion, because of SelecionaNumero.
    ''' </summary>
    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Me.Excluir()
    End Sub

    ''' <summary>
    ''' Voltar with no argument takes the confirmation path.
    ''' </summary>
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Voltar()
    End Sub
#End Region

    ''' <summary>
    ''' btnGravar is shown for requisition returns and archive deletions, and it uses the same
    ''' validation and dispatch as btnExcluir.
    ''' </summary>
    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Me.Excluir()
    End Sub

End Class
