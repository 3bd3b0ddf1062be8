' Fills the product sales form from a stored product and keeps its grids and check-box groups
' consistent. PreencheDadosGeralFormulario asks the shared Produto object to load a product by
' code. It then copies the license, tax, price, image, pizza and accounting fields into the
' controls and calls the loaders for the assembly, combo, supplier-reference and price-table
' grids. Produto serves as shared request state: before each query the loaders set
' Produto.IdLojaCadastro from mdllicenca.Idloja and, where needed, Produto.CodigoProduto from
' txtCodigo. The RegraNegocio routines clear product-type boxes that cannot be combined with the
' one just checked.
Imports DevExpress.XtraEditors.Repository
Imports System.IO
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Columns
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Data


Partial Public Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Métodos"

    ''' <summary>
    ''' Any code that IsNumeric rejects, such as "abc", resets the form with NovoForm(False) and
    ''' returns. A numeric code that Produto cannot load, such as "123", also resets the form, but
    ''' it keeps "123" in txtCodigo so the user can go on and register that code.
    ''' </summary>
    Private Sub PreencheDadosGeralFormulario(CodigoProdutoSelecao As String)
        Try

            If Not IsNumeric(CodigoProdutoSelecao) Then
                NovoForm(False)
                Exit Sub
            End If
            ' The store id is set on both Produto and its Markup before the load, so the product
            ' and its markup data are read for the current store.
            Produto.IdLojaCadastro = mdllicenca.Idloja
            Produto.Markup.IdLojaCadastro = mdllicenca.Idloja
            If Produto.CarregaVariaveisProdutoSelecionado(CodigoProdutoSelecao, "") Then

                ' Each license module has a check box and a quantity box filled from matching
                ' Produto.Licenca members. The last four service flags (installation to
                ' consulting) have no quantity.
                chkGwEcommerce.Checked = Produto.Licenca.Ecommerce
                chkGwModoGerencial.Checked = Produto.Licenca.ModoGerencial
                txtDescricaoEcommerce.Text = Produto.DescricaoProdutoEcommerce
                cmbTabelaEcommerce.Text = Produto.TabelaEcommerce
                chkEcommerce.Checked = Produto.Ecommerce

                cmbIPI.Text = Produto.GrupoIpi
                txtAliquotaIpi.Text = FormataMoedaBrasil2CasasDecimais(Produto.AliquotaIpi)
                txtObservacao.Text = Produto.ObsProduto
                chkMontado.Checked = Produto.Montado.Montado

                chkGwMesa.Checked = Produto.Licenca.Mesa
                txtGwMesa.Text = Produto.Licenca.MesaQtd
                chkGwCartao.Checked = Produto.Licenca.Cartao
                txtGwCartao.Text = Produto.Licenca.CartaoQtd
                chkGwDelivery.Checked = Produto.Licenca.Delivery
                txtGwDelivery.Text = Produto.Licenca.DeliveryQtd
                chkGwBalcao.Checked = Produto.Licenca.Balcao
                txtGwBalcao.Text = Produto.Licenca.BalcaoQtd
                chkGwBilheteiro.Checked = Produto.Licenca.Bilheteiro
                txtGwBilheteiro.Text = Produto.Licenca.bilheteiroQtd
                chkGwMesaLancamento.Checked = Produto.Licenca.MesaLancamento
                txtGwMesaLancamento.Text = Produto.Licenca.MesaLancamentoQtd
                chkGwCartaoLancamento.Checked = Produto.Licenca.CartaoLancamento
                txtGwCartaoLancamento.Text = Produto.Licenca.CartaoLancamentoQtd
                chkGwDeliveryLancamento.Checked = Produto.Licenca.DeliveryLancamento
                txtGwDeliveryLancamento.Text = Produto.Licenca.DeliveryLancamentoQtd
                chkGwMicroTerminal.Checked = Produto.Licenca.MicroTerminal
                txtGwTerminal.Text = Produto.Licenca.MicroTerminalQtd
                chkGwFast.Checked = Produto.Licenca.Fast
                txtGwFast.Text = Produto.Licenca.FastQtd
                chkGwTablet.Checked = Produto.Licenca.Tablet
                txtGwTablet.Text = Produto.Licenca.TabletQtd
                chkGwConsultaPreco.Checked = Produto.Licenca.ConsultaPreco
                txtGwConsultaPreco.Text = Produto.Licenca.ConsultaPrecoQtd
                chkGwCheckout.Checked = Produto.Licenca.CheckOut
                txtGwCheckout.Text = Produto.Licenca.CheckOutQtd
                chkGwMultEmpresa.Checked = Produto.Licenca.MultEmpresa
                txtGwMultEmpresa.Text = Produto.Licenca.MultEmpresaQtd
                chkGwGestorLight.Checked = Produto.Licenca.GestorLight
                txtGwGestorLight.Text = Produto.Licenca.GestorLightQtd
                chkGwGestorFull.Checked = Produto.Licenca.GestorFull
                txtGwGestorFull.Text = Produto.Licenca.GestorfullQtd
                chkGwGestoOrcamento.Checked = Produto.Licenca.GestorOrcamento
                txtGwGestorOrcamento.Text = Produto.Licenca.GestorOrcamentoQtd
                chkGwGestorServico.Checked = Produto.Licenca.GestorServico
                txtGwGestorSevico.Text = Produto.Licenca.GestorServicoQtd
                chkGwGestorNFe.Checked = Produto.Licenca.GestorNFe
                txtGwGestorNFe.Text = Produto.Licenca.GestorNFeQtd
                chkGwInstalacao.Checked = Produto.Licenca.Instalacao
                chkGwTreinamento.Checked = Produto.Licenca.Treinamento
                chkGwAcompanhamento.Checked = Produto.Licenca.Acompanhamento
                chkGwConsultoria.Checked = Produto.Licenca.Consultoria

                'CARREGANDO AS VARIÁVEIS DE IPI Ipi
                txtIpiCnpj.Text = Produto.IpiCnpjProdutor
                txtIpiCodigoEnquadramento.Text = Produto.IpiCodigoEnquadramento
                txtIpiCodigoSelo.Text = Produto.IpiCodigoSelo
                txtIpiQuantidadeSelo.Text = Produto.IpiQtdSelo
                txtIpiClasse.Text = Produto.IpiClasse
                cmbCodigoCest.Text = Produto.CodigoCest

                txtDescricao.Text = Produto.DescricaoProduto
                ' The reference code is shown only when it converts to a number above zero: "0"
                ' gives an empty box and "45" gives "45". CDbl raises an error on non-numeric
                ' text, and that error goes to the outer Catch, so none of the remaining fields
                ' get filled.
                txtCodigoReferencia.Text = IIf(CDbl(Produto.CodigoReferencia) > 0, Produto.CodigoReferencia, "")
                cmbUnidadeVenda.Text = Produto.UnidadeVenda
                cmbSetorImpressao.Text = Produto.SetorImpressao
                txtPrecoVenda.Text = FormataMoedaBrasil2CasasDecimais(Produto.PrecoVenda)
                txtGrupo.Text = Produto.Grupo
                txtSubGrupo.Text = Produto.SubGrupo

                ' The image is looked up first in the TempImg folder under the startup path. If it
                ' is not there, it is downloaded from the image server built from ServidorBancoGw
                ' and PortaWamp into that folder and then loaded. An empty name, a failed
                ' download, a missing file or a load exception each leaves the picture empty.
                If Produto.NomeImagemProduto <> "" Then
                    If File.Exists(Application.StartupPath & "\TempImg\" & Produto.NomeImagemProduto) Then
                        Try
                            pctImagem.LoadAsync(Application.StartupPath & "\TempImg\" & Produto.NomeImagemProduto)
                        Catch ex As Exception
                            pctImagem.Image = Nothing
                        End Try
                    Else
                        ' BaixaArquivoWeb receives the full address, the file name with a leading
                        ' backslash, and the target folder. The file's existence is checked again
                        ' before loading, even when the call reports success.
                        If BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/produtos/" & Produto.NomeImagemProduto, "\" & Produto.NomeImagemProduto, Application.StartupPath & "\TempImg") Then
                            If File.Exists(Application.StartupPath & "\TempImg\" & Produto.NomeImagemProduto) Then
                                Try
                                    pctImagem.LoadAsync(Application.StartupPath & "\TempImg\" & Produto.NomeImagemProduto)
                                Catch ex As Exception
                                    pctImagem.Image = Nothing
                                End Try
                            Else
                                pctImagem.Image = Nothing
                            End If
                        Else
                            pctImagem.Image = Nothing
                        End If
                    End If
                Else
                    pctImagem.Image = Nothing
                End If


                ' The flags are stored as strings, and only the exact value "1" checks a box; "0",
                ' an empty string or any other value leaves it clear.
                chkEstoque.Checked = IIf(Produto.ChkEstoque = "1", True, False)
                chkProducao.Checked = IIf(Produto.ChkProducao = "1", True, False)
                chkServico.Checked = IIf(Produto.ChkServico = "1", True, False)
                chkCobrarServico.Checked = IIf(Produto.ChkCobraServico = "1", True, False)
                chkSoftwareGw.Checked = IIf(Produto.ChkSoftwareGw = "1", True, False)
                chkServicoGw.Checked = IIf(Produto.ChkServicoGw = "1", True, False)
                chkSoftwareCobrado.Checked = IIf(Produto.ChkSoftwareCobrado = "1", True, False)

                cmbUnidadeCompra.Text = Produto.UnidadeCompra
                txtPrecoCompra.Text = FormataMoedaBrasil2CasasDecimais(Produto.PrecoCompra)
                txtFator.Text = FormataMoedaBrasil2CasasDecimais(Produto.FatorProduto)
                txtEstoqueMinimo.Text = Produto.EstoqueMinimo

                cmbTributo.Text = Produto.TributoProduto
                txtAliquota.Text = FormataMoedaBrasil2CasasDecimais(Produto.AliquotaProduto)

                cmbIAT.Text = Produto.IatProduto
                cmbIPTT.Text = Produto.IpttProduto
                cmbGrupoFiscalSat.Text = Produto.GrupoFiscalSat
                cmbOrigemMercadoria.Text = Produto.OrigemMercadoria
                txtCodigoNcm.Text = Produto.CodigoNcm
                txtCodigoIssFederal.Text = Produto.CodigoIssFederal
                txtCodigoIssMunicipal.Text = Produto.CodigoIssMunicipal
                txtCodigoEAN.Text = Produto.CodigoEan
                cmbCfopDentro.Text = Produto.CfopDentro
                cmbCfopFora.Text = Produto.CfopFora

                cmbGrupoFiscalNFe.Text = Produto.GrupoFiscalNFe

                ' CarregaListaMontagem queries by the current text of txtCodigo, not by
                ' CodigoProdutoSelecao, so its grid matches whatever code the text box holds.
                chkMontagem.Checked = IIf(Produto.ChkMontagemProduto = "1", True, False)
                CarregaListaMontagem()

                chkPizza.Checked = IIf(Produto.ChkPizza = "1", True, False)
                chkPizzaMeio.Checked = IIf(Produto.ChkPizzaMeio = "1", True, False)
                chkPizzaTerco.Checked = IIf(Produto.ChkPizzaTerco = "1", True, False)
                chkPizzaQuarto.Checked = IIf(Produto.ChkPizzaQuarto = "1", True, False)
                chkFina.Checked = IIf(Produto.ChkPizzaMassaFina = "1", True, False)
                chkMedia.Checked = IIf(Produto.ChkPizzaMassaMedia = "1", True, False)
                chkGrossa.Checked = IIf(Produto.ChkPizzaMassaGrossa = "1", True, False)
                chkBorda.Checked = IIf(Produto.ChkPizzaBorda = "1", True, False)
                chkCombo.Checked = IIf(Produto.ChkCombo = "1", True, False)


                ' With True, the principal-subgroup combo grid is reloaded using the current
                ' txtCodigo and cmbComboSubGrupoPrincipal text.
                CarregaListaComboSubGrupoPrincipal(True)
                txtReceitaPlano1.Text = Produto.ReceitaPlano1
                txtReceitaPlano2.Text = Produto.ReceitaPlano2
                txtReceitaPlano3.Text = Produto.ReceitaPlano3
                txtReceitaPlano4.Text = Produto.ReceitaPlano4
                txtDespesasPlano1.Text = Produto.DespesaPlano1
                txtDespesasPlano2.Text = Produto.DespesaPlano2
                txtDespesasPlano3.Text = Produto.DespesaPlano3
                txtDespesasPlano4.Text = Produto.DespesaPlano4

                CarregaListaReferenciaFornecedor()
                CarregaListaTabelaPrecoGrid()

                ' The expiry days box is left blank when the value is zero or negative: "0" gives
                ' "" and "30" gives "30".
                txtDiasVencimento.Text = IIf(CDbl(Produto.DiasVencimento) <= 0, "", Produto.DiasVencimento)
                chkBalanca.Checked = IIf(Produto.chkBalanca = "1", True, False)
                txtCodigoDepartamento.Text = Produto.CodigoDepartamento
                txtCodigoEtiqueta.Text = Produto.CodigoEtiqueta
                txtReceita.Text = Produto.ReceitaProduto
                cmbMarkup.Text = Produto.GrupoMarkup
                CarregaCodigoCest()
                CarregaListagemProdutoMontado()
                ObterValorProdutoMontado()
                CarregaListagemPizzaMontagem()
                CarregaListagemTamanhosProduto()

            Else
                ' No product was loaded for a numeric code, so the form is cleared and the
                ' requested code is put back for entry as a new product.
                NovoForm(False)
                txtCodigo.Text = CodigoProdutoSelecao
            End If

        Catch ex As Exception
            ' Only the error number and description are recorded here; the exception object is not
            ' passed on.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' True fills the principal grid, filtered by the principal subgroup combo text. False fills
    ''' the optional grid, filtered by txtSubGrupoPrincipal. ComboCarregaListaCombo reads the store,
    ''' the product code and the filter from Produto, so all three are set before each call.
    ''' </summary>
    Private Sub CarregaListaComboSubGrupoPrincipal(SubgrupoPrincipal As Boolean)
        Try
            If SubgrupoPrincipal Then
                Produto.IdLojaCadastro = mdllicenca.Idloja
                Produto.CodigoProduto = txtCodigo.Text
                Produto.ComboSubGrupoPrincipal = cmbComboSubGrupoPrincipal.Text
                grdControlComboSubGrupoPrincipal.DataSource = Produto.ComboCarregaListaCombo(True)
                grdViewComboSubGrupoPrincipal.BestFitColumns()
            Else
                Produto.IdLojaCadastro = mdllicenca.Idloja
                Produto.CodigoProduto = txtCodigo.Text
                Produto.ComboSubGrupoPrincipalCampoTexto = txtSubGrupoPrincipal.Text
                grdControlComboSubGrupoOpcional.DataSource = Produto.ComboCarregaListaCombo(False)
                grdViewComboSubgrupoOpcional.BestFitColumns()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' When txtCodigo is not numeric, nothing is queried and the grid keeps whatever it showed
    ''' before.
    ''' </summary>
    Private Sub CarregaListaMontagem()
        Try
            If IsNumeric(txtCodigo.Text) Then
                Produto.IdLojaCadastro = mdllicenca.Idloja
                Produto.CodigoProduto = txtCodigo.Text
                grdControlMontagem.DataSource = Produto.MontagemCarregaGrid()
                grdViewMontagem.BestFitColumns()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when the picture holds an image. For a product with a numeric code, it asks for
    ''' confirmation with No as the default and then asks Produto to delete the stored image. With a
    ''' non-numeric code it just clears the picture without asking.
    ''' </summary>
    Private Sub ExcluiImagemProdutoServico()
        Try
            If Not IsNothing(pctImagem.Image) Then
                If IsNumeric(txtCodigo.Text) Then
                    If MsgBox("Você deseja realmente excluir esta imagem?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                        ' The picture is cleared before the delete call, so it stays empty even
                        ' when the deletion fails.
                        pctImagem.Image = Nothing
                        Produto.IdLojaCadastro = mdllicenca.Idloja
                        If Produto.ExcluirImagemProduto(txtCodigo.Text) Then
                            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                        Else
                            MsgBox("Não foi possível excluir a imagem do produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        End If
                    End If
                Else
                    pctImagem.Image = Nothing
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the subgroup list into each combo from GrupoSubGrupo, sending the current store id
    ''' first.
    ''' </summary>
    Private Sub CarregaSubGrupoCombo()
        Try
            GrupoSubGrupo.idlojaCadastro = mdllicenca.Idloja
            GrupoSubGrupo.CarregaSubGrupoCombo(cmbMontagemSubGrupo, False)
            ' A blank entry is appended to the assembly and both combo subgroup lists so the user
            ' can clear the choice; the four pizza combos get no blank entry.
            cmbMontagemSubGrupo.Properties.Items.Add("")

            GrupoSubGrupo.CarregaSubGrupoCombo(cmbComboSubGrupoPrincipal, False)
            cmbComboSubGrupoPrincipal.Properties.Items.Add("")

            GrupoSubGrupo.CarregaSubGrupoCombo(cmbComboSubGrupoOpcional, False)
            cmbComboSubGrupoOpcional.Properties.Items.Add("")

            GrupoSubGrupo.CarregaSubGrupoCombo(cboPizzaAdicionais, False)
            GrupoSubGrupo.CarregaSubGrupoCombo(cboPizzaBordas, False)
            GrupoSubGrupo.CarregaSubGrupoCombo(cboPizzaMassa, False)
            GrupoSubGrupo.CarregaSubGrupoCombo(cboPizzaMontagem, False)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The product is saved through GravarProduto(False) first, and a failed save returns early,
    ''' leaving the subgroup combo unchanged. After a successful save, the grid is reloaded and the
    ''' combo is cleared and focused for the next entry.
    ''' </summary>
    Private Sub GravarMontagemProduto()
        Try
            If Not GravarProduto(False) Then Exit Sub
            CarregaListaMontagem()
            cmbMontagemSubGrupo.Text = ""
            cmbMontagemSubGrupo.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checking assembly enables the subgroup entry and its save button, and it clears every pizza,
    ''' size, dough, crust, combo and assembled flag. Unchecking only disables the entry and the
    ''' button; no other boxes change.
    ''' </summary>
    Private Sub RegraNegocioChkMontagem()
        Try

            If chkMontagem.Checked = True Then
                cmbMontagemSubGrupo.Enabled = True
                btnMontagemGravar.Enabled = True
                chkPizza.Checked = False
                chkPizzaMeio.Checked = False
                chkPizzaTerco.Checked = False
                chkPizzaQuarto.Checked = False
                chkFina.Checked = False
                chkMedia.Checked = False
                chkGrossa.Checked = False
                chkBorda.Checked = False
                chkCombo.Checked = False
                chkMontado.Checked = False
            Else
                cmbMontagemSubGrupo.Enabled = False
                btnMontagemGravar.Enabled = False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Works only when the grid has rows, a row is focused, and txtCodigo is numeric. The subgroup
    ''' name comes from the focused row's SubGrupo column.
    ''' </summary>
    Private Sub ExcluiSubGrupoMontagem()
        Try
            If grdViewMontagem.RowCount > 0 Then
                Dim DataSelect As DataRow = grdViewMontagem.GetFocusedDataRow()
                ' And evaluates both conditions, which is harmless here because IsNumeric does not
                ' raise an error on text.
                If Not IsNothing(DataSelect) And IsNumeric(txtCodigo.Text) Then
                    If MsgBox("Você deseja realmente excluir este subgrupo " & DataSelect.Item("SubGrupo").ToString, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                        Produto.IdLojaCadastro = mdllicenca.Idloja
                        Produto.MontagemSubGrupo = DataSelect.Item("SubGrupo").ToString
                        Produto.CodigoProduto = txtCodigo.Text
                        ' The grid is reloaded after the delete call whatever that call returns.
                        Produto.ExcluirSubGrupoMontagem()
                        CarregaListaMontagem()
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A pizza cannot also be crust, assembly, combo or assembled, so those boxes are cleared. The
    ''' slice and dough options stay as they are.
    ''' </summary>
    Private Sub RegraNegocioChkPizza()
        Try
            If chkPizza.Checked Then
                chkBorda.Checked = False
                chkMontagem.Checked = False
                chkCombo.Checked = False
                chkMontado.Checked = False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Crust clears pizza, all slice and dough options, assembly and combo, but it leaves
    ''' chkMontado as it is. This routine has no Try, so errors go to its caller.
    ''' </summary>
    Private Sub RegraNegocioChkBorda()
        If chkBorda.Checked Then
            chkPizza.Checked = False
            chkPizzaMeio.Checked = False
            chkPizzaTerco.Checked = False
            chkPizzaQuarto.Checked = False
            chkFina.Checked = False
            chkMedia.Checked = False
            chkGrossa.Checked = False
            chkMontagem.Checked = False
            chkCombo.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Choosing any dough forces the pizza flag on and applies the pizza rule directly. For
    ''' example, checking chkFina while chkBorda is set ends with chkPizza checked and chkBorda
    ''' cleared.
    ''' </summary>
    Private Sub RegraNegocioChkOpcaoMassa()
        Try
            If chkFina.Checked = True Or chkMedia.Checked = True Or chkGrossa.Checked = True Then
                chkPizza.Checked = True
                RegraNegocioChkPizza()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


#End Region


End Class
