Partial Class frm_cadastro_produto_venda
    ''' <summary>
    ''' Grava o produto da tela (os mesmos campos que PreencheDadosGeralFormulario carrega) e devolve True quando
    ''' gravou; com mensagem, avisa o operador e recarrega a lista.
    ''' </summary>
    Private Function GravarProduto(ByVal mensagem As Boolean) As Boolean
        Try
            txtDescricao.Text = Trim(RemoveAcentos(UCase(txtDescricao.Text)))
            If txtDescricao.Text = "" Then
                MsgBox("Necessário informar a descrição do produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtDescricao.Focus()
                Return False
            End If
            If cmbUnidadeVenda.Text = "" Then
                MsgBox("Necessário informar a unidade de venda,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                cmbUnidadeVenda.Focus()
                Return False
            End If
            Produto.IdLojaCadastro = mdllicenca.Idloja
            Produto.CodigoProduto = txtCodigo.Text
            Produto.Licenca.Ecommerce = chkGwEcommerce.Checked
            Produto.Licenca.ModoGerencial = chkGwModoGerencial.Checked
            Produto.DescricaoProdutoEcommerce = txtDescricaoEcommerce.Text
            Produto.TabelaEcommerce = cmbTabelaEcommerce.Text
            Produto.Ecommerce = chkEcommerce.Checked
            Produto.GrupoIpi = cmbIPI.Text
            Produto.AliquotaIpi = If(IsNumeric(txtAliquotaIpi.Text), txtAliquotaIpi.Text, 0)
            Produto.ObsProduto = txtObservacao.Text
            Produto.Montado.Montado = chkMontado.Checked
            Produto.Licenca.Mesa = chkGwMesa.Checked
            Produto.Licenca.MesaQtd = txtGwMesa.Text
            Produto.Licenca.Cartao = chkGwCartao.Checked
            Produto.Licenca.CartaoQtd = txtGwCartao.Text
            Produto.Licenca.Delivery = chkGwDelivery.Checked
            Produto.Licenca.DeliveryQtd = txtGwDelivery.Text
            Produto.Licenca.Balcao = chkGwBalcao.Checked
            Produto.Licenca.BalcaoQtd = txtGwBalcao.Text
            Produto.Licenca.Bilheteiro = chkGwBilheteiro.Checked
            Produto.Licenca.bilheteiroQtd = txtGwBilheteiro.Text
            Produto.Licenca.MesaLancamento = chkGwMesaLancamento.Checked
            Produto.Licenca.MesaLancamentoQtd = txtGwMesaLancamento.Text
            Produto.Licenca.CartaoLancamento = chkGwCartaoLancamento.Checked
            Produto.Licenca.CartaoLancamentoQtd = txtGwCartaoLancamento.Text
            Produto.Licenca.DeliveryLancamento = chkGwDeliveryLancamento.Checked
            Produto.Licenca.DeliveryLancamentoQtd = txtGwDeliveryLancamento.Text
            Produto.Licenca.MicroTerminal = chkGwMicroTerminal.Checked
            Produto.Licenca.MicroTerminalQtd = txtGwTerminal.Text
            Produto.Licenca.Fast = chkGwFast.Checked
            Produto.Licenca.FastQtd = txtGwFast.Text
            Produto.Licenca.Tablet = chkGwTablet.Checked
            Produto.Licenca.TabletQtd = txtGwTablet.Text
            Produto.Licenca.ConsultaPreco = chkGwConsultaPreco.Checked
            Produto.Licenca.ConsultaPrecoQtd = txtGwConsultaPreco.Text
            Produto.Licenca.CheckOut = chkGwCheckout.Checked
            Produto.Licenca.CheckOutQtd = txtGwCheckout.Text
            Produto.Licenca.MultEmpresa = chkGwMultEmpresa.Checked
            Produto.Licenca.MultEmpresaQtd = Val(txtGwMultEmpresa.Text)
            Produto.Licenca.GestorLight = chkGwGestorLight.Checked
            Produto.Licenca.GestorLightQtd = txtGwGestorLight.Text
            Produto.Licenca.GestorFull = chkGwGestorFull.Checked
            Produto.Licenca.GestorfullQtd = txtGwGestorFull.Text
            Produto.Licenca.GestorOrcamento = chkGwGestoOrcamento.Checked
            Produto.Licenca.GestorOrcamentoQtd = txtGwGestorOrcamento.Text
            Produto.Licenca.GestorServico = chkGwGestorServico.Checked
            Produto.Licenca.GestorServicoQtd = txtGwGestorSevico.Text
            Produto.Licenca.GestorNFe = chkGwGestorNFe.Checked
            Produto.Licenca.GestorNFeQtd = txtGwGestorNFe.Text
            Produto.Licenca.Instalacao = chkGwInstalacao.Checked
            Produto.Licenca.Treinamento = chkGwTreinamento.Checked
            Produto.Licenca.Acompanhamento = chkGwAcompanhamento.Checked
            Produto.Licenca.Consultoria = chkGwConsultoria.Checked
            Produto.IpiCnpjProdutor = txtIpiCnpj.Text
            Produto.IpiCodigoEnquadramento = txtIpiCodigoEnquadramento.Text
            Produto.IpiCodigoSelo = txtIpiCodigoSelo.Text
            Produto.IpiQtdSelo = txtIpiQuantidadeSelo.Text
            Produto.IpiClasse = txtIpiClasse.Text
            Produto.CodigoCest = cmbCodigoCest.Text
            Produto.DescricaoProduto = txtDescricao.Text
            Produto.CodigoReferencia = txtCodigoReferencia.Text
            Produto.UnidadeVenda = cmbUnidadeVenda.Text
            Produto.SetorImpressao = cmbSetorImpressao.Text
            Produto.PrecoVenda = txtPrecoVenda.Text
            Produto.Grupo = txtGrupo.Text
            Produto.SubGrupo = txtSubGrupo.Text
            Produto.ChkEstoque = IIf(chkEstoque.Checked, "1", "0")
            Produto.ChkProducao = IIf(chkProducao.Checked, "1", "0")
            Produto.ChkServico = IIf(chkServico.Checked, "1", "0")
            Produto.ChkCobraServico = IIf(chkCobrarServico.Checked, "1", "0")
            Produto.ChkSoftwareGw = IIf(chkSoftwareGw.Checked, "1", "0")
            Produto.ChkServicoGw = IIf(chkServicoGw.Checked, "1", "0")
            Produto.ChkSoftwareCobrado = IIf(chkSoftwareCobrado.Checked, "1", "0")
            Produto.UnidadeCompra = cmbUnidadeCompra.Text
            Produto.PrecoCompra = txtPrecoCompra.Text
            Produto.FatorProduto = txtFator.Text
            Produto.EstoqueMinimo = txtEstoqueMinimo.Text
            Produto.TributoProduto = cmbTributo.Text
            Produto.AliquotaProduto = txtAliquota.Text
            Produto.IatProduto = cmbIAT.Text
            Produto.IpttProduto = cmbIPTT.Text
            Produto.GrupoFiscalSat = cmbGrupoFiscalSat.Text
            Produto.OrigemMercadoria = cmbOrigemMercadoria.Text
            Produto.CodigoNcm = txtCodigoNcm.Text
            Produto.CodigoIssFederal = txtCodigoIssFederal.Text
            Produto.CodigoIssMunicipal = txtCodigoIssMunicipal.Text
            Produto.CodigoEan = txtCodigoEAN.Text
            Produto.CfopDentro = cmbCfopDentro.Text
            Produto.CfopFora = cmbCfopFora.Text
            Produto.GrupoFiscalNFe = cmbGrupoFiscalNFe.Text
            Produto.ChkMontagemProduto = IIf(chkMontagem.Checked, "1", "0")
            Produto.ChkPizza = IIf(chkPizza.Checked, "1", "0")
            Produto.ChkPizzaMeio = IIf(chkPizzaMeio.Checked, "1", "0")
            Produto.ChkPizzaTerco = IIf(chkPizzaTerco.Checked, "1", "0")
            Produto.ChkPizzaQuarto = IIf(chkPizzaQuarto.Checked, "1", "0")
            Produto.ChkPizzaMassaFina = IIf(chkFina.Checked, "1", "0")
            Produto.ChkPizzaMassaMedia = IIf(chkMedia.Checked, "1", "0")
            Produto.ChkPizzaMassaGrossa = IIf(chkGrossa.Checked, "1", "0")
            Produto.ChkPizzaBorda = IIf(chkBorda.Checked, "1", "0")
            Produto.ChkCombo = IIf(chkCombo.Checked, "1", "0")
            Produto.ReceitaPlano1 = txtReceitaPlano1.Text
            Produto.ReceitaPlano2 = txtReceitaPlano2.Text
            Produto.ReceitaPlano3 = txtReceitaPlano3.Text
            Produto.ReceitaPlano4 = txtReceitaPlano4.Text
            Produto.DespesaPlano1 = txtDespesasPlano1.Text
            Produto.DespesaPlano2 = txtDespesasPlano2.Text
            Produto.DespesaPlano3 = txtDespesasPlano3.Text
            Produto.DespesaPlano4 = txtDespesasPlano4.Text
            Produto.DiasVencimento = txtDiasVencimento.Text
            Produto.chkBalanca = IIf(chkBalanca.Checked, "1", "0")
            Produto.CodigoDepartamento = txtCodigoDepartamento.Text
            Produto.CodigoEtiqueta = txtCodigoEtiqueta.Text
            Produto.ReceitaProduto = txtReceita.Text
            Produto.GrupoMarkup = cmbMarkup.Text
            Produto.NomeFisicoImagemProduto = novaImagemProduto
            utilitarios.BarraProgressoInicializa(Me)
            Try
                If Not Produto.GravarProduto(pctImagem, utilitarios) Then Return False
            Finally
                utilitarios.BarraProgressoFecha()
            End Try
            txtCodigo.Text = Produto.CodigoProduto
            novaImagemProduto = ""
            If mensagem Then
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                PosicionaPontoLista(txtCodigo.Text)
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Return False
        End Try
    End Function
End Class
