' Handles the customer and product lookup side of the quote form: it configures and opens the
' shared search dialog, loads a customer's data (reseller, price table, state, seller) into
' labels, then loads a product's description, stock, IPI rate and unit price, and computes the
' line totals. Order matters: ConsultaCliente fills lblFantasia, lblTabela, lblRevenda and
' lblUfCliente, and AbreFormConsultaProduto and ConsultaProduto read them to decide whether to
' proceed, which price source to use and whether to look up IPI. ConsultaProduto sets the
' form-level aliquotaIpi that CalculaValorQtd then applies to the subtotal. Most errors are caught
' per method and either logged through GravaErroGeral or shown in a message box.
Partial Public Class frm_orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Sets the shared search context in ConfiguracaoSistema.SetorProcura to this form's
    ''' customer-lookup mode and the customer register, then shows the search dialog modally. When
    ''' the dialog closes, focus goes back to the customer code field.
    ''' </summary>
    Public Sub AbreFormconsultaCliente()
        Try

            ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.ORCAMENTO_LANCAMENTO_CLIENTE
            ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.CADASTRO_CLIENTE
            frm_procura_geral_novo.ShowDialog()
            txtCodigoCliente.Focus()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form for a new quote. Grids are unbound, labels and inputs are emptied, both
    ''' dates are set to today, and the due-day count is set to its default of 7.
    ''' </summary>
    Public Sub NovoForm()
        Try
            'Limpa Objetos
            grdControlLicenca.DataSource = Nothing
            lblRevenda.Caption = ""
            lblNomeVendedor.Caption = ""
            lblCodigoVendedor.Caption = ""
            lblTipoCliente.Caption = ""
            btnFinalizarOrcamento.Enabled = True
            btnExcluirOrcamento.Enabled = True

            lblNumeroOrcamento.Text = ""
            dtpEntrega.EditValue = DateTime.Now.Date
            lblDataOrcamento.Text = DateTime.Now.Date
            txtDiasVencimento.Text = "7"
            dtpDataCompetencia.EditValue = DateTime.Now.Date

            ' The IPI rate is reset so a rate left over from a product on an earlier quote is not
            ' applied to the new one.
            aliquotaIpi = 0

            txtCodigoCliente.Text = ""
            txtCodigoProduto.Text = ""
            txtQtd.Text = ""
            txtDesconto.Text = ""
            txtAcrescimo.Text = ""
            lblValorIpi.Text = ""
            grdControlProdutos.DataSource = Nothing

            grdControlPagamentosLancados.DataSource = Nothing
            lblValorManutencao.Text = ""
            grdControlAgenda.DataSource = Nothing

            lblTotalOrcamentoPagamento.Text = ""
            lblTotalPagamentoLancado.Text = ""
            lblTotalPagamentoPendente.Text = ""

            txtObsCompras.Text = ""
            txtObsFinanceiro.Text = ""
            txtObsOperacao.Text = ""
            txtObsPagamento.Text = ""

            ' Brings the entry tab forward and unlocks the customer code and due-day fields so a
            ' fresh quote can start from the customer.
            Aba_Lancamento.Show()
            txtCodigoCliente.Enabled = True
            txtDiasVencimento.Enabled = True
            txtCodigoCliente.Select()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Due date is the quote date plus the number of days typed. For example, 7 days gives the
    ''' quote date plus 7 days. Non-numeric text adds 0, so the due date equals the quote date.
    ''' </summary>
    Public Sub CalculaDiaVencimentoOrcamento()
        Try

            ' An invalid or empty quote date label is replaced with today first, so CDate below
            ' does not fail on it.
            If Not IsDate(lblDataOrcamento.Text) Then
                lblDataOrcamento.Text = Date.Now.Date
            End If

            lblDataVencimento.Text = CDate(lblDataOrcamento.Text).AddDays(IIf(IsNumeric(txtDiasVencimento.Text), txtDiasVencimento.Text, 0))

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Requires a loaded customer before a product search. The code must be numeric and lblFantasia
    ''' non-empty, and ConsultaCliente fills lblFantasia only when the customer record loads.
    ''' </summary>
    Public Sub AbreFormConsultaProduto()
        Try
            If Not IsNumeric(txtCodigoCliente.Text) Or lblFantasia.Text = "" Then
                MsgBox("Necessário selecionar o cliente,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                txtCodigoCliente.Focus()
                Exit Sub
            End If

            ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.ORCAMENTO_LANCAMENTO_PRODUTO
            ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.CADASTRO_PRODUTO

            ' The stock column is always shown. The price column is shown only when no price table
            ' is set, because with a table ConsultaProduto may price from the table instead of the
            ' product's sale price.
            ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirEstoque = True
            ConfiguracaoSistema.SetorProcura.Filtro.NaoExibirProdutoEstoque = True
            If lblTabela.Text = "" Then
                ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirPrecoVenda = True
            Else
                ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirPrecoVenda = False
            End If

            frm_procura_geral_novo.ShowDialog()
            ' The stock filter lives in shared settings, so it is turned off after the dialog
            ' closes to keep it out of later searches.
            ConfiguracaoSistema.SetorProcura.Filtro.NaoExibirProdutoEstoque = False
            txtCodigoProduto.Focus()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the typed product and fills its description, unit, stock, IPI rate and unit price. It
    ''' stops silently when no customer is loaded and clears the product fields when the code is not
    ''' numeric.
    ''' </summary>
    Public Sub ConsultaProduto()
        Try

            If IsNumeric(txtCodigoProduto.Text) Then

                'Consulta Cliente
                If Not IsNumeric(txtCodigoCliente.Text) Or lblFantasia.Text = "" Then
                    Exit Sub
                End If

                ' Helpers are created only when Nothing. Since produto, estoque and tabela are
                ' released at the end of each lookup, they are in practice recreated on every
                ' call.
                If IsNothing(produto) Then
                    produto = New cls_produto_venda
                End If
                If IsNothing(estoque) Then
                    estoque = New cls_historico_estoque
                End If
                If IsNothing(tabela) Then
                    tabela = New ProdutoTabelaPreco
                End If
                If IsNothing(grupoImposto) Then
                    grupoImposto = New GrupoTributacao
                End If
                If IsNothing(utilitarios) Then
                    utilitarios = New cls_utilitarios
                End If

                produto.IdLojaCadastro = mdllicenca.Idloja
                produto.CodigoProduto = txtCodigoProduto.Text

                Try

                    ' The extra condition is appended to the product query so products flagged
                    ' nao_visualizar are not loaded.
                    If produto.CarregaVariaveisProdutoSelecionado(txtCodigoProduto.Text, " and nao_visualizar=0") Then

                        ' Stock is read for the "ESTOQUE CENTRAL" sector at today's date, for the
                        ' current store.
                        estoque.DadosEstoque.setorEstoque = "ESTOQUE CENTRAL"
                        estoque.Produto.CodigoProduto = txtCodigoProduto.Text
                        estoque.Produto.SetorEstoque = "ESTOQUE CENTRAL"
                        estoque.Data.DataEstoque = Date.Now.Date
                        estoque.Produto.IdLojaCadastro = mdllicenca.Idloja

                        ' IPI is looked up only when the product has an NFe fiscal group and the
                        ' customer's state is known; otherwise the rate is 0.
                        If (produto.GrupoFiscalNFe <> "") And (lblUfCliente.Text <> "") Then 'VERIFICA IPI

                            grupoImposto.IdLojaCadastro = mdllicenca.Idloja
                            grupoImposto.TituloCategoria = produto.GrupoFiscalNFe

                            ' The same Ibge helper is reused for origin (company state) and
                            ' destination (customer state). EstadoProcura must be set before each
                            ' ObterCodigoEstado call so each full state name is read for the right
                            ' state.
                            utilitarios.Ibge.EstadoProcura = mdllicenca.EstadoEmpresa
                            utilitarios.Ibge.ObterCodigoEstado()
                            grupoImposto.EstadoOrigem = utilitarios.Ibge.NomeCompletoEstado

                            utilitarios.Ibge.EstadoProcura = lblUfCliente.Text
                            utilitarios.Ibge.ObterCodigoEstado()
                            grupoImposto.EstadoDestino = utilitarios.Ibge.NomeCompletoEstado

                            Try
                                ' The fiscal group acts only as a gate. When it loads, the rate is
                                ' taken from produto.AliquotaIpi, not from grupoImposto.
                                If grupoImposto.CarregaRegistroSelecionado(produto.GrupoFiscalNFe) Then
                                    aliquotaIpi = produto.AliquotaIpi
                                Else
                                    aliquotaIpi = 0
                                End If
                            Catch ex As Exception
                                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                                aliquotaIpi = 0
                            End Try
                        Else
                            aliquotaIpi = 0
                        End If

                        Try
                            ' When no quantity is found, stock shows 0. Reserve is fixed at "0",
                            ' so liquid equals stock, e.g. 12 - 0 = 12.
                            If estoque.ObterQuantidadeProduto(True) Then
                                lblEstoque.Text = estoque.Produto.QtdUndVenda
                            Else
                                lblEstoque.Text = 0
                            End If
                            lblReserva.Text = "0"
                            lblLiquido.Text = CDec(lblEstoque.Text) - CDec(lblReserva.Text)
                        Catch ex As Exception
                            MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                        End Try

                        lblDescricao.Text = produto.DescricaoProduto
                        lblUnidade.Text = produto.UnidadeVenda
                        'RETORNA PREÇO

                        If lblTabela.Text <> "" Then 'BUSCA TABELA DE PREÇO
                            ' With a price table, a reseller customer gets the table price when
                            ' ChkSoftwareGw is "1" and the product's sale price when it is "0". A
                            ' direct customer (no reseller) always gets the table price.
                            tabela.TituloTabelaOPreco = lblTabela.Text
                            tabela.CodigoProduto = txtCodigoProduto.Text
                            tabela.IdLojaCadastro = mdllicenca.Idloja
                            Try
                                If (lblRevenda.Caption <> "") And (produto.ChkSoftwareGw = "1") Then
                                    lblValorUnitario.Text = FormataMoedaBrasil2CasasDecimais(tabela.CalculaValorProduto)
                                Else
                                    If (lblRevenda.Caption <> "") And (produto.ChkSoftwareGw = "0") Then
                                        lblValorUnitario.Text = FormataMoedaBrasil2CasasDecimais(produto.PrecoVenda)
                                    Else 'se venda direta
                                        lblValorUnitario.Text = FormataMoedaBrasil2CasasDecimais(tabela.CalculaValorProduto)
                                    End If
                                End If
                            Catch ex As Exception
                                ' On a pricing failure the helpers are discarded and the method
                                ' exits. Description, unit and stock stay filled while the unit
                                ' price keeps its previous text.
                                tabela = Nothing
                                produto = Nothing
                                estoque = Nothing
                                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                                Exit Sub
                            End Try
                        Else
                            ' Without a price table, an assembled product is priced by
                            ' ObterValorProdutoMontado; any other product uses its sale price.
                            If produto.Montado.Montado Then
                                lblValorUnitario.Text = FormataMoedaBrasil2CasasDecimais(produto.ObterValorProdutoMontado())
                            Else
                                lblValorUnitario.Text = FormataMoedaBrasil2CasasDecimais(produto.PrecoVenda)
                            End If
                        End If

                        ' Quantity is cleared so the user enters it for the newly loaded product.
                        txtQtd.Text = ""

                    Else
                        ' Product not found under the filter: all product fields are cleared and
                        ' the IPI rate is set to 0.
                        aliquotaIpi = 0
                        lblDescricao.Text = ""
                        lblEstoque.Text = ""
                        lblReserva.Text = ""
                        lblLiquido.Text = ""
                        lblUnidade.Text = ""
                        lblValorUnitario.Text = ""
                        txtQtd.Text = ""
                    End If

                Catch ex As Exception
                    aliquotaIpi = 0
                    tabela = Nothing
                    produto = Nothing
                    estoque = Nothing
                    MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                    Exit Sub
                End Try
                ' Only produto, tabela and estoque are released here. grupoImposto and utilitarios
                ' stay alive between calls.
                tabela = Nothing
                estoque = Nothing
                produto = Nothing

            Else
                aliquotaIpi = 0
                lblDescricao.Text = ""
                lblEstoque.Text = ""
                lblReserva.Text = ""
                lblLiquido.Text = ""
                lblUnidade.Text = ""
                lblValorUnitario.Text = ""
                txtQtd.Text = ""
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the typed customer and fills the labels that product lookup depends on. A non-numeric
    ''' code or a missing record clears them.
    ''' </summary>
    Public Sub ConsultaCliente()
        Try

            If IsNumeric(txtCodigoCliente.Text) Then
                If IsNothing(cliente) Then
                    cliente = New cls_cadastro_cliente
                End If

                cliente.idLojaCadastro = mdllicenca.Idloja
                cliente.Codigo = txtCodigoCliente.Text

                Try
                    If cliente.CarregaInformacoesClientes(False) Then

                        lblFantasia.Text = cliente.NomeFantasia
                        lblRazao.Text = cliente.SobrenomeRazaoSocial

                        ' For a customer linked to a reseller, the price table comes from the
                        ' reseller; if the reseller is not found, both the reseller caption and
                        ' the table are blank. Otherwise the reseller caption is blank and the
                        ' customer's own table is used.
                        If cliente.CodigoRevenda > 0 Then
                            revenda = Nothing
                            revenda = New cls_revenda
                            revenda.idLoja = mdllicenca.Idloja
                            revenda.id = cliente.CodigoRevenda

                            If revenda.PesquisarRevenda Then
                                lblRevenda.Caption = revenda.fantasia
                                lblTabela.Text = revenda.tabela_preco
                            Else
                                lblRevenda.Caption = ""
                                lblTabela.Text = ""
                            End If

                            revenda = Nothing
                        Else
                            lblRevenda.Caption = ""
                            lblTabela.Text = cliente.TabelaPrecoCliente
                        End If

                        lblUfCliente.Text = cliente.EstadoCliente

                        ' An empty seller name is shown as "Sem Vendedor".
                        If cliente.NomeVendedor = "" Then
                            lblNomeVendedor.Caption = "Sem Vendedor"
                        Else
                            lblNomeVendedor.Caption = cliente.NomeVendedor
                        End If

                        lblCodigoVendedor.Caption = cliente.CodigoVendedor
                        ' Type shows "Consumidor Final" only when ConsumidorFinal is SIM; any
                        ' other value shows "Revenda".
                        lblTipoCliente.Caption = IIf(cliente.ConsumidorFinal = NFeConsumidorFinal.SIM, "Consumidor Final", "Revenda")


                    Else
                        lblTipoCliente.Caption = ""
                        lblFantasia.Text = ""
                        lblRazao.Text = ""
                        lblTabela.Text = ""
                        lblNomeVendedor.Caption = ""
                        lblCodigoVendedor.Caption = ""
                        lblUfCliente.Text = ""
                    End If

                Catch ex As Exception
                    cliente = Nothing
                    MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                    Exit Sub
                End Try
                ' cliente is released after each lookup, so the next call creates a fresh
                ' instance.
                cliente = Nothing

            Else

                lblTipoCliente.Caption = ""
                lblFantasia.Text = ""
                lblRazao.Text = ""
                lblTabela.Text = ""
                lblNomeVendedor.Caption = ""
                lblCodigoVendedor.Caption = ""
                lblUfCliente.Text = ""

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' With verificarCodigo True, fields are kept when the product code is numeric and cleared only
    ''' when it is empty or invalid. With False, everything is cleared, the code included, and focus
    ''' returns to the code field.
    ''' </summary>
    Public Sub LimpaCamposProdutoLancamento(verificarCodigo As Boolean)
        Try
            If verificarCodigo Then
                If IsNumeric(txtCodigoProduto.Text) Then Exit Sub
            End If
            lblDescricao.Text = ""
            lblEstoque.Text = ""
            lblReserva.Text = ""
            lblLiquido.Text = ""
            lblUnidade.Text = ""
            lblValorUnitario.Text = ""
            txtQtd.Text = ""
            lblSubtotal.Text = ""
            txtCodigoProduto.Text = ""
            lblValorIpi.Text = ""
            lblTotal.Text = ""
            txtDesconto.Text = ""
            txtAcrescimo.Text = ""
            txtCodigoProduto.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Line total = IPI + subtotal + surcharge - discount, where subtotal = unit price × quantity
    ''' and IPI is computed on subtotal + surcharge at aliquotaIpi. Discount and surcharge are
    ''' absolute amounts. Example: 10,00 × 3 = 30,00; with surcharge 2,00 and discount 1,00, if the
    ''' IPI helper returns 3,20 on 32,00, the total is 3,20 + 30,00 + 2,00 - 1,00 = 34,20.
    ''' </summary>
    Public Sub CalculaValorQtd()
        Try
            Dim desconto As Decimal
            Dim valor As Decimal
            Dim quantidade As Decimal

            Dim valorProduto As Decimal
            Dim corrigeacrescimo As Decimal

            ' Non-numeric inputs count as 0, so an empty quantity gives a zero subtotal instead of
            ' an error.
            valorProduto = IIf(IsNumeric(lblValorUnitario.Text), lblValorUnitario.Text, 0)
            quantidade = IIf(IsNumeric(txtQtd.Text), txtQtd.Text, 0)
            desconto = IIf(IsNumeric(txtDesconto.Text), txtDesconto.Text, 0)
            corrigeacrescimo = IIf(IsNumeric(txtAcrescimo.Text), txtAcrescimo.Text, 0)

            lblSubtotal.Text = FormataMoedaBrasil2CasasDecimais(valorProduto * quantidade)

            ' The subtotal is re-parsed from the formatted label text, so the IPI and total are
            ' based on the displayed value rather than the raw product of price and quantity.
            lblValorIpi.Text = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(CDec(lblSubtotal.Text) + corrigeacrescimo, aliquotaIpi))

            lblTotal.Text = FormataMoedaBrasil2CasasDecimais(CDec(lblValorIpi.Text) + CDec(lblSubtotal.Text) + corrigeacrescimo - desconto)

        Catch ex As Exception
            ' On failure only the subtotal is cleared; the IPI and total labels keep their
            ' previous text.
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
            lblSubtotal.Text = ""
        End Try
    End Sub

End Class
