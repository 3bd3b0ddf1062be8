Partial Public Class frm_nfe_emissao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Clears the note being written, shows the next number and the notes still pending, and returns
    ''' to the launch tab.
    ''' </summary>
    Public Sub NovoForm()
        Try
            lblNumeroControle.Text = ""
            lblNumeroOrcamento.Text = ""
            lblNumeroNota.Text = ""
            lblNumeroSerie.Text = ""
            lblOcorrencia.Text = ""
            txtCodigoDestinatario.Text = ""
            txtInfFisco.Text = ""
            txtCodigoTransportadora.Text = ""
            txtQtdVolumes.Text = ""
            txtEspecieVolumes.Text = ""
            txtMarcaVolumes.Text = ""
            txtNumeracaoVolumes.Text = ""
            txtPesoBruto.Text = ""
            txtPesoLiquido.Text = ""
            txtChaveReferenciado.Text = ""
            dtpEmissao.EditValue = Date.Now.Date
            dtpVencimentoDupliacata.EditValue = Date.Now.Date
            cmbFrete.Text = "9=Sem frete"
            grdControlProduto.DataSource = Nothing
            grdControlFatura.DataSource = Nothing
            grdControlReferenciado.DataSource = Nothing
            LimpaCampoProduto(False)
            LimpaCamposFaturamento()
            DesabilitaCampos(True)
            ObterProximoNumeroNFe()
            CarregaNfePendente()
            aba_Lancamento.Show()
            txtCodigoDestinatario.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a grid with what the query reads through a new cls_nfe of the store; a failure is shown
    ''' and leaves the grid empty. The form's Nfe is released afterwards.
    ''' </summary>
    Private Sub CarregaGridNfe(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal consulta As Func(Of cls_nfe, DataTable))
        Try
            grid.DataSource = Nothing
            Nfe = New cls_nfe
            Nfe.Indentificacao.IdLojaCadastro = Idloja
            Try
                grid.DataSource = consulta(Nfe)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            End Try
            Nfe = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the notes of the store that were started and not emitted.
    ''' </summary>
    Public Sub CarregaNfePendente()
        grdControlProdutoPendente.DataSource = Nothing
        CarregaGridNfe(grdControlNfePendete, Function(n) n.CarregaNfePendente)
    End Sub

    Public Sub CarregaFaturaLancada()
        If Not IsNumeric(lblNumeroControle.Text) Then grdControlFatura.DataSource = Nothing : Exit Sub
        CarregaGridNfe(grdControlFatura, Function(n)
                                             n.Faturamento.IdLojaCadastro = Idloja
                                             n.Faturamento.NumeroControle = lblNumeroControle.Text
                                             Return n.Faturamento.CarregaFaturaLancada
                                         End Function)
    End Sub

    Public Sub CarregaDocumentoReferenciado()
        If Not IsNumeric(lblNumeroControle.Text) Then grdControlReferenciado.DataSource = Nothing : Exit Sub
        CarregaGridNfe(grdControlReferenciado, Function(n)
                                                   n.DocumentoReferenciado.IdLojaCadastro = Idloja
                                                   n.DocumentoReferenciado.NumeroControle = lblNumeroControle.Text
                                                   Return n.DocumentoReferenciado.CarregaListaDocumetoReferenciado
                                               End Function)
    End Sub

    ''' <summary>
    ''' Shows the items of the pending note under the cursor.
    ''' </summary>
    Public Sub CarregaProdutoPendente()
        Dim dr As DataRow = grdViewNfePendente.GetFocusedDataRow
        If IsNothing(dr) Then grdControlProdutoPendente.DataSource = Nothing : Exit Sub
        CarregaGridNfe(grdControlProdutoPendente, Function(n)
                                                      n.Indentificacao.NumeroControle = dr("Nº Ctrl")
                                                      Return n.CarregaProdutoNfeEmissao
                                                  End Function)
    End Sub

    ''' <summary>
    ''' Brings the pending note under the cursor back to the launch tab to go on with it.
    ''' </summary>
    Public Sub CarregaNfePendenteLancamento()
        Try
            Dim dr As DataRow = grdViewNfePendente.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            Dim numeroControle As Double = dr("Nº Ctrl")
            ' NovoForm releases Nfe, so the form is cleared before the note is read.
            NovoForm()
            Nfe = New cls_nfe
            Try
                Nfe.Indentificacao.IdLojaCadastro = Idloja
                Nfe.Indentificacao.NumeroControle = numeroControle
                Nfe.Indentificacao.CarregaDadosIndentificacao()
                Nfe.Destinatario.IdLojaCadastro = Idloja
                Nfe.Destinatario.NumeroControle = numeroControle
                If Not Nfe.Destinatario.CarregaInformacoesDestinatario Then Throw New Exception("Não foi possível selecionar o destinatário desta nota,operação cancelada!")
                lblNumeroControle.Text = Nfe.Indentificacao.NumeroControle
                lblNumeroOrcamento.Text = Nfe.Indentificacao.NumeroOrcamento
                lblNumeroNota.Text = Nfe.Indentificacao.NumeroNotaFiscal
                lblNumeroSerie.Text = Nfe.Indentificacao.NumeroSerie
                cmbNatureza.Text = Nfe.Indentificacao.NaturezaOperacao
                dtpEmissao.EditValue = Nfe.Indentificacao.DataEmissao
                txtInfCliente.Text = Nfe.Indentificacao.InfComplementar
                txtInfFisco.Text = Nfe.Indentificacao.InfFisco
                cmbCadastro.Text = IIf(Nfe.Destinatario.SetorCadastro = SetorCadastro.CLIENTES, "CLIENTES", "FORNECEDORES")
                txtCodigoDestinatario.Text = Nfe.Destinatario.CodigoDestinatario
                Nfe.Frete.IdLojaCadastro = Idloja
                Nfe.Frete.NumeroControle = Nfe.Indentificacao.NumeroControle
                If Nfe.Frete.CarregaVariavelFrete Then
                    txtCodigoTransportadora.Text = Nfe.Frete.CodigoTransportadora
                    txtQtdVolumes.Text = Nfe.Frete.QtdVolume
                    txtEspecieVolumes.Text = Nfe.Frete.EspecieVolume
                    txtMarcaVolumes.Text = Nfe.Frete.MarcaVolume
                    txtNumeracaoVolumes.Text = Nfe.Frete.NumeracaoVolume
                    txtPesoBruto.Text = Nfe.Frete.PesoBruto
                    txtPesoLiquido.Text = Nfe.Frete.PesoLiquido
                End If
            Catch ex As Exception
                Nfe = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            Nfe = Nothing
            CarregaProdutoNfeEmissao()
            CarregaFaturaLancada()
            CarregaDocumentoReferenciado()
            DesabilitaCampos(False)
            aba_Lancamento.Show()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks to confirm, then runs the deletion on a new cls_nfe of the store, showing a failure. True
    ''' when it was done.
    ''' </summary>
    Private Function ConfirmaExclusao(ByVal pergunta As String, ByVal exclusao As Action(Of cls_nfe)) As Boolean
        If MsgBox(pergunta, MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then Return False
        Nfe = New cls_nfe
        Nfe.Indentificacao.IdLojaCadastro = Idloja
        Try
            exclusao(Nfe)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Return False
        Finally
            Nfe = Nothing
        End Try
        Return True
    End Function

    Public Sub ExcluiNfePendente()
        Try
            Dim dr As DataRow = grdViewNfePendente.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            If Not ConfirmaExclusao("Você confirma a exclusão desta nota pendente?", Sub(n)
                                                                                         n.Indentificacao.NumeroControle = dr("Nº Ctrl")
                                                                                         n.ExcluiNfePendente()
                                                                                     End Sub) Then Exit Sub
            If lblNumeroControle.Text = dr("Nº Ctrl").ToString Then NovoForm() Else CarregaNfePendente()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the item under the cursor back in the item fields, to change it and save it again.
    ''' </summary>
    Public Sub CarregaProdutoListaEmissao()
        Try
            Dim dr As DataRow = grdViewProduto.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            txtCodigoProduto.Text = dr("Código").ToString
            cmbGrupoFiscal.Text = dr("Grupo Tributacao").ToString
            CarregaCfopProduto()
            txtQtd.Text = dr("Qtd").ToString
            txtValorUnitario.Text = FormataMoedaBrasil2CasasDecimais(dr("V.Unitário"))
            txtDesconto.Text = FormataMoedaBrasil2CasasDecimais(dr("(-)V.Desconto"))
            txtAcrescimo.Text = FormataMoedaBrasil2CasasDecimais(dr("(+)V.Acréscimo"))
            txtValorFrete.Text = FormataMoedaBrasil2CasasDecimais(dr("(+)V.Frete"))
            txtValorSeguro.Text = FormataMoedaBrasil2CasasDecimais(dr("(+)V.Seguro"))
            txtObsProduto.Text = dr("Obs.Produto").ToString
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub ExcluiProdutoEmissao()
        Try
            Dim dr As DataRow = grdViewProduto.GetFocusedDataRow
            If IsNothing(dr) Or Not IsNumeric(lblNumeroControle.Text) Then Exit Sub
            If Not ConfirmaExclusao("Você confirma a exclusão do produto " & dr("Descrição").ToString & "?", Sub(n)
                                                                                                           n.Indentificacao.NumeroControle = lblNumeroControle.Text
                                                                                                           n.ExcluiProdutoEmissao(dr("Código").ToString)
                                                                                                       End Sub) Then Exit Sub
            LimpaCampoProduto(True)
            CarregaProdutoNfeEmissao()
            CarregaFaturaLancada()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the instalment under the cursor in the instalment fields; saving then changes it.
    ''' </summary>
    Public Sub CarregaCamposFatura()
        Try
            Dim dr As DataRow = grdViewFatura.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            txtIdLancamentoFatura.Text = dr("id").ToString
            txtNumeroDuplicata.Text = dr("Nº Duplicata").ToString
            dtpVencimentoDupliacata.EditValue = dr("Vencimento")
            txtValorDuplicata.Text = FormataMoedaBrasil2CasasDecimais(dr("Valor"))
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub ExcluiFatura()
        Try
            Dim dr As DataRow = grdViewFatura.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            If Not ConfirmaExclusao("Você confirma a exclusão desta duplicata?", Sub(n)
                                                                                    n.Faturamento.IdLancamento = dr("id").ToString
                                                                                    n.Faturamento.ExcluiFatura()
                                                                                End Sub) Then Exit Sub
            LimpaCamposFaturamento()
            CarregaFaturaLancada()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub CadastroClientes()
        If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_cliente") = True Then
            frm_clientes.ShowDialog()
        Else
            MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
        End If
    End Sub

    Public Sub CadastroFornecedorForm()
        If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_fornecedores") = True Then
            frm_fornecedores.ShowDialog()
        Else
            MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
        End If
    End Sub

    ''' <summary>
    ''' Emits the note on the launch tab: it needs its items and, when instalments were launched, all
    ''' of the note's value in them. The notes for customer and tax office are saved first; the
    ''' fiscal manager then emits it.
    ''' </summary>
    Public Sub GerarNota()
        Try
            If Not IsNumeric(lblNumeroControle.Text) OrElse CDbl(lblNumeroControle.Text) <= 0 Then
                MsgBox("Necessário lançamento de pelo menos 1 produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If IsNothing(Nfe) Then Nfe = New cls_nfe
            Nfe.Indentificacao.IdLojaCadastro = Idloja
            Nfe.Indentificacao.NumeroControle = lblNumeroControle.Text
            Nfe.Faturamento.IdLojaCadastro = Idloja
            Nfe.Faturamento.NumeroControle = lblNumeroControle.Text
            Nfe.NfeTotais.IdLojaCadastro = Idloja
            Nfe.NfeTotais.NumeroControle = lblNumeroControle.Text
            Try
                Nfe.NfeTotais.ObterTotalNfe()
                Nfe.Faturamento.ValorBaseCalculo = Nfe.NfeTotais.vNF
                If Nfe.Faturamento.VerificaExisteFaturamentoPendenteLancamento Then
                    Nfe = Nothing
                    MsgBox("O total das duplicatas difere do total da nota,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
                If MsgBox("Você confirma a emissão desta nota fiscal?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then
                    Nfe = Nothing
                    Exit Sub
                End If
                Me.Enabled = False
                Nfe.Indentificacao.InfComplementar = RemoveAcentos(txtInfCliente.Text)
                Nfe.Indentificacao.InfFisco = RemoveAcentos(txtInfFisco.Text)
                Nfe.Indentificacao.GravaInformacoesAdicionais()
                Nfe.GerarNFe()
                Me.Enabled = True
            Catch ex As Exception
                Me.Enabled = True
                Nfe = Nothing
                lblOcorrencia.Text = ex.Message
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            Nfe = Nothing
            MsgBox("Nota fiscal emitida com sucesso!", MsgBoxStyle.Information, "Gw")
            NovoForm()
        Catch ex As Exception
            Me.Enabled = True
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
