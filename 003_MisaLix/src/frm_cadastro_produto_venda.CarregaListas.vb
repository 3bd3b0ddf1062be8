' Fills the product-registration form's combo lists and resets the form to a blank new-product
' state. Each loader reads one table through RealizaConecaoMysqlDataTable, filtered by excluido=0
' and, except for CFOPs, by the current Idloja. It copies one column into the Properties.Items of
' one or two combos, while DadosFixosForm and CarregaOrigemMercadoria add hard-coded choices
' instead. NovoForm then clears every field and sets defaults, and its "I" and "NENHUM" match
' entries these loaders add. Every method catches its own exceptions and passes the error number
' and description to GravaErroGeral instead of rethrowing.
Partial Public Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Clears every tab of the form for a new product. Most text boxes become empty and check boxes
    ''' unchecked, but some fields get defaults: tributo "I", both units "UN", print sector
    ''' "NENHUM", chkCobrarServico checked and the Gw quantity boxes "0".
    ''' </summary>
    Private Sub NovoForm(Optional ByVal ativarFoco As Boolean = True)
        Try
            chkGwModoGerencial.Checked = False

            txtDescricaoEcommerce.Text = ""
            cmbTabelaEcommerce.Text = ""
            grdControlPizzaMontagem.DataSource = Nothing
            grdControlPizzaBorda.DataSource = Nothing
            grdControlPizzaMassa.DataSource = Nothing
            grdControlPizzaAdicionais.DataSource = Nothing
            cboPizzaMontagem.Text = ""
            cboPizzaBordas.Text = ""
            cboPizzaAdicionais.Text = ""
            cboPizzaMassa.Text = ""
            txtCodigoProdutoEcommerce.Text = ""
            lblDescricaoProdutoEcommerce.Text = ""
            txtTituloTamanhoEcommerce.Text = ""
            grdControlTamanhos.DataSource = Nothing
            lblPreviaEcommerce.Text = ""
            chkEcommerce.Checked = False


            chkMontado.Checked = False
            cmbIPI.Text = ""
            txtAliquotaIpi.Text = ""
            lblAliquotaIpi.Visible = False
            txtAliquotaIpi.Visible = False
            txtObservacao.Text = ""
            txtCodigoProdutoMontado.Text = ""
            lblDescricaoProdutoMontado.Text = ""
            txtQutMontado.Text = ""
            lblUnidadeMontado.Text = ""
            lblPrecoUnitarioMontado.Text = ""
            grdControlMontado.DataSource = Nothing


            txtIpiClasse.Text = ""
            txtIpiCnpj.Text = ""
            txtIpiCodigoEnquadramento.Text = ""
            txtIpiCodigoSelo.Text = ""
            txtIpiQuantidadeSelo.Text = ""

            cmbMarkup.Text = ""
            lblMarkupFator.Text = ""
            lblMarkupPrecoVenda.Text = ""
            lblMarkupTotalCtv.Text = ""
            grdControlMarkup.DataSource = Nothing

            cmbMarkup.Text = ""
            lblDescricaoCest.Text = "Código Cest"
            cmbCodigoCest.Text = ""
            ' Besides the text, the CEST item list itself is emptied, so unlike the other combos
            ' reset here it offers no choices until it is filled again.
            cmbCodigoCest.Properties.Items.Clear()

            txtFatorFornecedor.Text = ""
            ' "I" is the first entry DadosFixosForm adds to cmbTributo, so the reset lands on an
            ' existing choice.
            cmbTributo.Text = "I"

            ' Units are set as plain text, so "UN" shows here even if gw_estoque_unidade has no
            ' such row.
            cmbUnidadeVenda.Text = "UN"


            ' The only check box this reset leaves checked.
            chkCobrarServico.Checked = True

            cmbUnidadeCompra.Text = "UN"
            ' Stamps the product with the current store before the operator label is read back
            ' from Produto.
            Produto.IdLojaCadastro = Idloja
            lblOperador.Caption = Produto.UltimoOperador()

            ' Cleared together with pctImagem further down, so no image state from the previous
            ' product remains.
            novaImagemProduto = ""

            chkBalanca.Checked = False

            txtCodigoDepartamento.Text = ""
            txtCodigoEtiqueta.Text = ""

            txtReceita.Text = ""
            txtDiasVencimento.Text = ""
            cmbTabelaPreco.Text = ""
            grdControlTabelaPreco.DataSource = Nothing

            txtCodigoReferenciaFornecedor.Text = ""
            txtRazaoSocial.Text = ""
            txtCnpjFornecedor.Text = ""
            grdControlFornecedor.DataSource = Nothing


            txtReceitaPlano1.Text = ""
            txtReceitaPlano2.Text = ""
            txtReceitaPlano3.Text = ""
            txtReceitaPlano4.Text = ""

            txtDespesasPlano1.Text = ""
            txtDespesasPlano2.Text = ""
            txtDespesasPlano3.Text = ""
            txtDespesasPlano4.Text = ""

            'limpa combo
            chkCombo.Checked = False
            cmbComboSubGrupoPrincipal.Text = ""
            txtComboQtd.Text = ""
            grdControlComboSubGrupoPrincipal.DataSource = Nothing
            grdControlComboSubGrupoOpcional.DataSource = Nothing

            txtSubGrupoPrincipal.Text = ""
            cmbComboSubGrupoOpcional.Text = ""

            'limpa onguard
            chkMontagem.Checked = False
            chkBorda.Checked = False
            chkPizza.Checked = False
            chkPizzaMeio.Checked = False
            chkPizzaTerco.Checked = False
            chkPizzaQuarto.Checked = False
            chkFina.Checked = False
            chkMedia.Checked = False
            chkGrossa.Checked = False
            chkPizza.Checked = False
            grdControlMontagem.DataSource = Nothing
            cmbMontagemSubGrupo.Text = ""


            pctImagem.Image = Nothing
            txtCodigo.Text = ""
            txtDescricao.Text = ""
            txtCodigoReferencia.Text = ""
            ' "NENHUM" is the entry CarregaSetoresImpressao appends last, after the store's own
            ' sectors.
            cmbSetorImpressao.Text = "NENHUM"
            txtPrecoVenda.Text = ""
            txtGrupo.Text = ""
            txtSubGrupo.Text = ""
            chkEstoque.Checked = False
            chkProducao.Checked = False
            chkServico.Checked = False
            chkSoftwareGw.Checked = False
            chkServicoGw.Checked = False
            chkSoftwareCobrado.Checked = False

            txtPrecoCompra.Text = ""
            txtFator.Text = ""
            txtEstoqueMinimo.Text = ""
            txtAliquota.Text = ""
            cmbGrupoFiscalSat.Text = ""
            cmbOrigemMercadoria.Text = ""

            txtCodigoNcm.Text = ""
            txtCodigoIssFederal.Text = ""
            txtCodigoIssMunicipal.Text = ""
            txtCodigoEAN.Text = ""
            cmbCfopDentro.Text = ""
            cmbCfopFora.Text = ""
            cmbGrupoFiscalNFe.Text = ""

            chkGwEcommerce.Checked = False
            chkGwMesa.Checked = False
            chkGwMesaLancamento.Checked = False
            chkGwCartao.Checked = False
            chkGwCartaoLancamento.Checked = False
            chkGwDelivery.Checked = False
            chkGwDeliveryLancamento.Checked = False
            chkGwBalcao.Checked = False
            chkGwBilheteiro.Checked = False
            chkGwMicroTerminal.Checked = False
            chkGwFast.Checked = False
            chkGwTablet.Checked = False
            chkGwConsultaPreco.Checked = False
            chkGwCheckout.Checked = False
            chkGwMultEmpresa.Checked = False
            chkGwGestoOrcamento.Checked = False
            chkGwGestorFull.Checked = False
            chkGwGestorLight.Checked = False
            chkGwGestorNFe.Checked = False
            chkGwGestorServico.Checked = False
            chkGwInstalacao.Checked = False
            chkGwTreinamento.Checked = False
            chkGwAcompanhamento.Checked = False
            chkGwConsultoria.Checked = False

            ' The Gw quantity boxes are reset to "0" rather than to an empty string like the other
            ' text boxes above.
            txtGwMesa.Text = "0"
            txtGwMesaLancamento.Text = "0"
            txtGwCartao.Text = "0"
            txtGwCartaoLancamento.Text = "0"
            txtGwDelivery.Text = "0"
            txtGwDeliveryLancamento.Text = "0"
            txtGwBalcao.Text = "0"
            txtGwBilheteiro.Text = "0"
            txtGwTerminal.Text = "0"
            txtGwFast.Text = "0"
            txtGwTablet.Text = "0"
            txtGwConsultaPreco.Text = "0"
            txtGwCheckout.Text = "0"

            txtGwGestorFull.Text = "0"
            txtGwGestorLight.Text = "0"
            txtGwGestorNFe.Text = "0"
            txtGwGestorOrcamento.Text = "0"
            txtGwGestorSevico.Text = "0"
            ' Switches back to the main data tab, whatever tab was open before the reset.
            xtcTabGeral.SelectedTabPage = xtpDadosProduto

            ' The cursor moves to the code field only when ativarFoco is True, which is the
            ' default.
            If ativarFoco = True Then
                txtCodigo.Select()
            End If

        Catch ex As Exception
            ' This catch also passes the exception object, unlike the other methods in this class.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the print-sector list. It clears the list, adds this store's non-deleted sectors
    ''' newest first (order by id desc), then appends "NENHUM". With no sectors the list holds only
    ''' "NENHUM". If the query throws, control reaches the catch before the append and the list
    ''' stays empty.
    ''' </summary>
    Private Sub CarregaSetoresImpressao()
        Try
            cmbSetorImpressao.Properties.Items.Clear()

            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select descricao from gw_setoresimpressao where excluido=0 and idloja='" & Idloja & "' order by id desc")

            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    cmbSetorImpressao.Properties.Items.Add(dt.Rows(i).Item("descricao"))
                Next

            End If

            cmbSetorImpressao.Properties.Items.Add("NENHUM")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)

        End Try

    End Sub

    ''' <summary>
    ''' Runs one query and adds each unit to both the sale and the purchase combo, so the two always
    ''' offer the same alphabetical list.
    ''' </summary>
    Private Sub CarregaUnidadeProduto()
        Try
            cmbUnidadeVenda.Properties.Items.Clear()
            cmbUnidadeCompra.Properties.Items.Clear()


            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select unidade from gw_estoque_unidade where excluido=0 and idloja='" & Idloja & "' order by unidade asc")

            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    cmbUnidadeVenda.Properties.Items.Add(dt.Rows(i).Item("unidade"))
                    cmbUnidadeCompra.Properties.Items.Add(dt.Rows(i).Item("unidade"))
                Next

            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)

        End Try

    End Sub

    ''' <summary>
    ''' Splits this store's tax categories by modelo. Rows whose modelo equals "NFCE" go to the SAT
    ''' combo, and every other modelo goes to the NF-e combo. For example, rows (A, NFCE) and (B,
    ''' NFE) give Sat=[A] and NFe=[B].
    ''' </summary>
    Private Sub CarregaGrupoFiscal()
        Try
            cmbGrupoFiscalSat.Properties.Items.Clear()
            cmbGrupoFiscalNFe.Properties.Items.Clear()
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select categoria,modelo from gw_produto_imposto where excluido=0 and idloja='" & Idloja & "' order by categoria asc")


            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1

                    If dt.Rows(i).Item("modelo") = "NFCE" Then
                        cmbGrupoFiscalSat.Properties.Items.Add(dt.Rows(i).Item("categoria"))
                    Else
                        cmbGrupoFiscalNFe.Properties.Items.Add(dt.Rows(i).Item("categoria"))
                    End If


                Next

            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)

        End Try

    End Sub

    ''' <summary>
    ''' Unlike the other loaders, this query has no idloja filter. It takes every non-deleted CFOP
    ''' with entrada=0 and gives both combos the same ascending list.
    ''' </summary>
    Private Sub CarregaCfopProduto()
        Try
            cmbCfopDentro.Properties.Items.Clear()
            cmbCfopFora.Properties.Items.Clear()


            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select cfop from gw_cfop where excluido=0 and entrada=0 order by cfop asc")

            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    cmbCfopDentro.Properties.Items.Add(dt.Rows(i).Item("cfop"))
                    cmbCfopFora.Properties.Items.Add(dt.Rows(i).Item("cfop"))
                Next

            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)

        End Try

    End Sub

    ''' <summary>
    ''' Appends the nine fixed goods-origin options, each prefixed by its code 0 to 8 and a hyphen.
    ''' The list is not cleared first, so each further call adds another copy of all nine.
    ''' </summary>
    Private Sub CarregaOrigemMercadoria()
        Try
            cmbOrigemMercadoria.Properties.Items.Add("0-Nacional")
            cmbOrigemMercadoria.Properties.Items.Add("1-Estrangeira-Importação direta")
            cmbOrigemMercadoria.Properties.Items.Add("2-Estrangeira-Adquirida no mercado interno")
            cmbOrigemMercadoria.Properties.Items.Add("3-Nacional, mercadoria ou bem com Conteúdo de Importação superior a 40% e inferior ou igual a 70%")
            cmbOrigemMercadoria.Properties.Items.Add("4-Nacional, cuja produção tenha sido feita em conformidade com os processos produtivos básicos de que tratam as legislações citadas nos Ajustes")
            cmbOrigemMercadoria.Properties.Items.Add("5-Nacional, mercadoria ou bem com Conteúdo de Importação inferior ou igual a 40%")
            cmbOrigemMercadoria.Properties.Items.Add("6-Estrangeira - Importação direta, sem similar nacional, constante em lista da CAMEX e gás natural")
            cmbOrigemMercadoria.Properties.Items.Add("7-Estrangeira - Adquirida no mercado interno, sem similar nacional, constante lista CAMEX e gás natural")
            cmbOrigemMercadoria.Properties.Items.Add("8-Nacional, mercadoria ou bem com Conteúdo de Importação superior a 70%")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the company caption from mdllicenca and the fixed choices for tributo, IAT, IPTT and
    ''' search mode, each with a default selection. Like CarregaOrigemMercadoria it only appends
    ''' items, so running it again repeats every entry.
    ''' </summary>
    Private Sub DadosFixosForm()
        Try
            lblEmpresa.Caption = mdllicenca.NomeFantasia

            'tributo

            cmbTributo.Properties.Items.Add("I")
            cmbTributo.Properties.Items.Add("T")
            cmbTributo.Properties.Items.Add("F")
            cmbTributo.Properties.Items.Add("N")
            cmbTributo.Properties.Items.Add("S")
            cmbTributo.Properties.Items.Add("IS")
            cmbTributo.Properties.Items.Add("FS")
            cmbTributo.Properties.Items.Add("NS")
            ' Same default that NovoForm restores when the form is cleared.
            cmbTributo.Text = "I"

            cmbIAT.Properties.Items.Add("T")
            cmbIAT.Properties.Items.Add("A")
            ' Both single-letter combos default to "T", which is present in each list.
            cmbIAT.Text = "T"

            cmbIPTT.Properties.Items.Add("P")
            cmbIPTT.Properties.Items.Add("T")
            cmbIPTT.Text = "T"


            'Localizar Produto por Código
            cmbOpcaoProcura.Properties.Items.Add("Descrição")
            cmbOpcaoProcura.Properties.Items.Add("Código")
            cmbOpcaoProcura.Properties.Items.Add("Grupo")
            cmbOpcaoProcura.Properties.Items.Add("SubGrupo")
            cmbOpcaoProcura.Properties.Items.Add("Setor Impressão")
            cmbOpcaoProcura.Properties.Items.Add("Operador")
            cmbOpcaoProcura.Properties.Items.Add("Cfop Dentro")
            cmbOpcaoProcura.Properties.Items.Add("Ncm")
            ' Search mode defaults to "Descrição", the first of the eight options added above.
            cmbOpcaoProcura.Text = "Descrição"

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
End Class
