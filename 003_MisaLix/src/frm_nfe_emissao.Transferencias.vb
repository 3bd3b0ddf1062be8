' Drives the stock-transfer, recipient and product parts of the NF-e issuing form. It lists the
' store's completed transfers and shows the products of the focused one. It can turn that transfer
' into note items by filling the product fields and calling GravaProduto once per product.
' CarregaDestinatario fills the recipient labels from a client or supplier record, and
' CarregaProduto loads a product only once those labels hold a recipient. Errors are shown in a
' message box near the call, and an outer handler passes anything else to GravaErroGeral.
Imports ACBrNFeClasses
Partial Public Class frm_nfe_emissao
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub AbreConsultaTransportadora()
        Try
            ' Both search settings go on the shared configuration before the modal dialog opens,
            ' so they are already set while it runs; focus returns to the carrier code box once it
            ' closes.
            ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.TRANSPORTADORA
            ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.NFE_EMISSAO_TRANSPORTADORA
            frm_procura_geral_novo.ShowDialog()
            txtCodigoTransportadora.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub CarregaTransferencias()
        Try
            Try
                ' A fresh helper is built for each call and scoped to the current store; the field
                ' is cleared afterwards on both the success and the error path, so no instance
                ' outlives the load.
                transferencia = New cls_transferencia_estoque
                transferencia.idloja = Idloja
                grdControlTransferencia.DataSource = transferencia.CarregaTransferenciasRealizadasNFe
                grdViewTransferencia.BestFitColumns()
                transferencia = Nothing
            Catch ex As Exception
                transferencia = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub CarregaProdutosTransferenciaSelecionada()
        Try
            ' Cleared first so that, with no rows or no focused row, the grid shows nothing rather
            ' than the products of the transfer picked before.
            grdControlProdutoTransferencia.DataSource = Nothing
            If grdViewTransferencia.RowCount > 0 Then
                Dim drow As DataRow = grdViewTransferencia.GetFocusedDataRow
                If Not IsNothing(drow) Then
                    Try
                        transferencia = New cls_transferencia_estoque
                        transferencia.idloja = Idloja
                        ' The focused row's transfer number selects which transfer's products are
                        ' loaded.
                        transferencia.numero_transferencia = drow("numero_transferencia").ToString
                        grdControlProdutoTransferencia.DataSource = transferencia.CarregaProdutoTransferenciasRealizadasNFe
                        grdViewProdutoTransferencia.BestFitColumns()
                        transferencia = Nothing
                    Catch ex As Exception
                        transferencia = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    End Try
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub GravaTransferenciaNFe()
        Try
            ' Reset up front so that any early exit leaves it at 0; it holds the transfer number
            ' only while that transfer's products are being recorded.
            numeroTransferencia = 0
            If grdViewTransferencia.RowCount > 0 Then
                Dim drow As DataRow = grdViewTransferencia.GetFocusedDataRow
                If Not IsNothing(drow) Then
                    ' A numeric control number means a note is already in progress, so the prompt
                    ' warns that the items will join it; both prompts default to No.
                    If IsNumeric(lblNumeroControle.Text) Then
                        If MsgBox("Já existe uma nota em andamento, você confirma o lançamento desta transferência?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    Else
                        If MsgBox("Você confirma o lançamento desta transferência?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    End If
                    Try
                        transferencia = New cls_transferencia_estoque
                        transferencia.idloja = Idloja
                        transferencia.numero_transferencia = drow("numero_transferencia").ToString
                        ' Loaded once before the loop, and the helper is dropped right after, so
                        ' the loop works only on this table.
                        Dim data As DataTable = transferencia.CarregaProdutoTransferenciasRealizadasNFe
                        transferencia = Nothing
                        If data.Rows.Count > 0 Then
                            ' Each product row goes through the same text boxes a user would fill
                            ' by hand and is recorded with GravaProduto. For a transfer with three
                            ' rows, GravaProduto runs three times. If the second call returns
                            ' False, the loop stops, numeroTransferencia goes back to 0 and the
                            ' launch tab is not shown, while the first item is not undone here.
                            For i As Integer = 0 To data.Rows.Count - 1
                                ' Set inside the loop, before each GravaProduto call, so it
                                ' carries the transfer number while that item is recorded; the
                                ' column value is converted implicitly.
                                numeroTransferencia = drow("numero_transferencia").ToString
                                txtCodigoProduto.Text = ""
                                txtValorUnitario.Text = ""
                                txtCodigoProduto.Text = data.Rows(i)("codigo_produto")
                                ' The unit value comes from the purchase price column, not from
                                ' the sale price that CarregaProduto puts in this box.
                                txtValorUnitario.Text = data.Rows(i)("preco_compra")
                                txtQtd.Text = data.Rows(i)("qtd_geral")
                                If Not GravaProduto() Then
                                    numeroTransferencia = 0
                                    Exit Sub
                                End If
                            Next
                            ' Reached only when every row was recorded.
                            aba_Lancamento.Show()
                        Else
                            numeroTransferencia = 0
                            MsgBox("Não foi possível carregar os dados desta transferência,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End If
                    Catch ex As Exception
                        numeroTransferencia = 0
                        transferencia = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Function CarregaDestinatario() As Boolean
        Try
            ' A non-numeric code skips both lookups and clears the recipient display.
            If IsNumeric(txtCodigoDestinatario.Text) Then
                ' The combo text picks the source: exactly CLIENTES reads a client record, and any
                ' other text reads a supplier.
                If cmbCadastro.Text = "CLIENTES" Then
                    ' An existing instance is reused. It is set back to Nothing after success or
                    ' an exception, but a lookup that returns False leaves it in place for the
                    ' next call.
                    If IsNothing(cadastroCliente) Then cadastroCliente = New cls_cadastro_cliente
                    Try
                        cadastroCliente.idLojaCadastro = Idloja
                        cadastroCliente.Codigo = txtCodigoDestinatario.Text
                        If cadastroCliente.CarregaInformacoesClientes(False) Then
                            ' Only clients carry the final-consumer flag; the supplier branch
                            ' always unchecks it.
                            If cadastroCliente.ConsumidorFinal = NFeConsumidorFinal.SIM Then
                                chkConsumidorFinal.Checked = True
                            Else
                                chkConsumidorFinal.Checked = False
                            End If
                            lblFantasia.Text = cadastroCliente.NomeFantasia
                            lblRazao.Text = cadastroCliente.SobrenomeRazaoSocial
                            lblCnpj.Text = cadastroCliente.CPFCNPJ
                            lblIe.Text = cadastroCliente.InscricaoEstadual
                            lblEstado.Text = cadastroCliente.EstadoCliente
                        Else
                            chkConsumidorFinal.Checked = False
                            lblFantasia.Text = ""
                            lblRazao.Text = ""
                            lblCnpj.Text = ""
                            lblIe.Text = ""
                            lblEstado.Text = ""
                            Return False
                        End If
                    Catch ex As Exception
                        cadastroCliente = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End Try
                    cadastroCliente = Nothing
                    Return True
                Else
                    ' Here code and store are set before the Try, so an error while assigning them
                    ' goes to the outer handler and GravaErroGeral instead of the message box.
                    If IsNothing(cadastroFornecedor) Then cadastroFornecedor = New cls_cadastro_fornecedor
                    cadastroFornecedor.CodigoFornecedor = txtCodigoDestinatario.Text
                    cadastroFornecedor.IdLojaCadastro = Idloja
                    Try
                        If cadastroFornecedor.CarregaInformacoesFornecedores() Then
                            chkConsumidorFinal.Checked = False
                            lblFantasia.Text = cadastroFornecedor.Nome
                            lblRazao.Text = cadastroFornecedor.RazaoSocial
                            lblCnpj.Text = cadastroFornecedor.CnpjCpf
                            lblIe.Text = cadastroFornecedor.InscricaoEstadual
                            lblEstado.Text = cadastroFornecedor.Estado
                        Else
                            chkConsumidorFinal.Checked = False
                            lblFantasia.Text = ""
                            lblRazao.Text = ""
                            lblCnpj.Text = ""
                            lblIe.Text = ""
                            lblEstado.Text = ""
                            Return False
                        End If
                    Catch ex As Exception
                        cadastroFornecedor = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End Try
                    cadastroFornecedor = Nothing
                    Return True
                End If
            Else
                chkConsumidorFinal.Checked = False
                lblFantasia.Text = ""
                lblRazao.Text = ""
                lblCnpj.Text = ""
                lblIe.Text = ""
                lblEstado.Text = ""
                Return False
            End If
        Catch ex As Exception
            ' After logging, the function ends without a Return, so it yields False, the Boolean
            ' default.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    Public Function CarregaProduto() As Boolean

        ' Exceptions outside the inner lookup are swallowed here without logging, and the function
        ' then returns False.
        Try
            If IsNumeric(txtCodigoProduto.Text) Then
                ' A product loads only after a recipient is on screen: both name labels must be
                ' filled, as CarregaDestinatario leaves them on success, and the recipient code
                ' must be numeric. Or evaluates all three tests.
                If lblFantasia.Text = "" Or lblRazao.Text = "" Or Not IsNumeric(txtCodigoDestinatario.Text) Then
                    MsgBox("Necessário selecionar o destinatário,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    cmbGrupoFiscal.Text = ""
                    txtCodigoProduto.Focus()
                    Return False
                End If
                ' Reused if present; it is set to Nothing after a completed lookup but kept when
                ' the lookup throws.
                If IsNothing(cadastroProduto) Then cadastroProduto = New cls_produto_venda
                cadastroProduto.IdLojaCadastro = Idloja
                cadastroProduto.CodigoProduto = txtCodigoProduto.Text

                Try
                    If cadastroProduto.CarregaVariaveisProdutoSelecionado(txtCodigoProduto.Text, "") Then
                        ' The fiscal group goes into the combo before CarregaCfopProduto runs.
                        cmbGrupoFiscal.Text = cadastroProduto.GrupoFiscalNFe
                        CarregaCfopProduto()
                        lblDescricao.Text = cadastroProduto.DescricaoProduto
                        ' The sale price is formatted to two decimal places and replaces any value
                        ' already typed.
                        txtValorUnitario.Text = FormataMoedaBrasil2CasasDecimais(cadastroProduto.PrecoVenda)
                        lblUnidade.Text = cadastroProduto.UnidadeVenda
                        cadastroProduto = Nothing
                        Return True
                    Else
                        ' An unknown code clears the product fields and returns False.
                        LimpaCampoProduto(False)
                        cadastroProduto = Nothing
                        Return False
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Return False
                End Try
            Else
                ' A non-numeric code also clears the product fields.
                LimpaCampoProduto(False)
                Return False
            End If
        Catch ex As Exception

        End Try
    End Function

End Class
