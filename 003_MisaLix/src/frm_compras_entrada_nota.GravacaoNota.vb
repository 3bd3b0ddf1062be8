Imports DevExpress.XtraEditors

''' <summary>
''' The goods-in screen's routines its handlers call: header lock, the stores and stock sectors the
''' goods go into, item save and removal, instalments, finishing and leaving.
''' </summary>
Partial Public Class frm_compras_entrada_nota

    ''' <summary>
    ''' A store in the company list: the combo shows the name, the code goes to the stock entry.
    ''' </summary>
    Private Class EmpresaEstoque
        Public Property Codigo As Double
        Public Property Nome As String
        Public Overrides Function ToString() As String
            Return Nome
        End Function
    End Class

    Private carregandoEmpresas As Boolean = False

    ''' <summary>
    ''' True when the screen starts a new invoice: the supplier may be chosen, and the invoice-only
    ''' actions (delete, finish) and the instalments wait for the first item. False once the invoice
    ''' exists: the supplier is fixed and those actions are free.
    ''' </summary>
    Private Sub DesabilitaCampos(ByVal novaNota As Boolean)
        Try
            txtCodigoFornecedor.Enabled = novaNota
            txtFantasiaFornecedor.Enabled = novaNota
            txtRazaoFornecedor.Enabled = novaNota
            txtCnpjFornecedor.Enabled = novaNota
            btnExcluirNfe.Enabled = Not novaNota
            btnFinalizarNfe.Enabled = Not novaNota
            btnExcluiProduto.Enabled = Not novaNota
            txtNumeroDupliacata.Enabled = Not novaNota
            dtpVencimento.Enabled = Not novaNota
            txtValorDupliacata.Enabled = Not novaNota
            btnGravarDuplicata.Enabled = Not novaNota
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the instalments of the invoice on screen; none while no invoice is open.
    ''' </summary>
    Private Sub CarregaInformacaoFaturaLista()
        Try
            If Not IsNumeric(txtNumeroControle.Text) Then
                grdControlDupliacata.DataSource = Nothing
                Exit Sub
            End If
            NotaFiscal.IdLojaCadastro = Idloja
            NotaFiscal.NumeroControle = txtNumeroControle.Text
            grdControlDupliacata.DataSource = NotaFiscal.CarregaInformacaoFaturaGrid()
            grdViewDuplicata.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the stores the goods may go into, the current store chosen.
    ''' </summary>
    Private Sub CarregaEmpresas()
        Try
            carregandoEmpresas = True
            cmbEmpresas.Properties.Items.Clear()
            Dim empresas As DataTable = utilitarios.CarregaInformacoesGrdSelecaoEmpresa(True)
            For Each linha As DataRow In empresas.Rows
                cmbEmpresas.Properties.Items.Add(New EmpresaEstoque With {.Codigo = CDbl(linha("Código")), .Nome = linha("Nome Fantasia").ToString})
            Next
            If cmbEmpresas.Properties.Items.Count = 0 Then
                cmbEmpresas.Properties.Items.Add(New EmpresaEstoque With {.Codigo = CDbl(Idloja), .Nome = NomeFantasia})
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        Finally
            carregandoEmpresas = False
        End Try
    End Sub

    ''' <summary>
    ''' The store chosen for the stock entry, or Nothing.
    ''' </summary>
    Private Function EmpresaSelecionada() As EmpresaEstoque
        Return TryCast(cmbEmpresas.SelectedItem, EmpresaEstoque)
    End Function

    ''' <summary>
    ''' Fills the stock sectors of the chosen store, its main sector selected. With inicial True the
    ''' current store is chosen first (screen opening).
    ''' </summary>
    Private Sub SelecionaSetorEstoque(ByVal inicial As Boolean)
        Try
            If carregandoEmpresas Then Exit Sub
            If inicial Then
                carregandoEmpresas = True
                For i As Integer = 0 To cmbEmpresas.Properties.Items.Count - 1
                    If CType(cmbEmpresas.Properties.Items(i), EmpresaEstoque).Codigo = CDbl(Idloja) Then cmbEmpresas.SelectedIndex = i
                Next
                If cmbEmpresas.SelectedIndex < 0 AndAlso cmbEmpresas.Properties.Items.Count > 0 Then cmbEmpresas.SelectedIndex = 0
                carregandoEmpresas = False
            End If

            cmbEstoque.Properties.Items.Clear()
            cmbEstoque.Text = ""
            Dim empresa As EmpresaEstoque = EmpresaSelecionada()
            If IsNothing(empresa) Then Exit Sub

            cadastroSetorEstoque = New cls_setor_estoque
            cadastroSetorEstoque.idLojaCadastro = empresa.Codigo
            Dim setores As DataTable = cadastroSetorEstoque.CarregaSetorEstoque()
            Dim principal As Integer = -1
            For Each linha As DataRow In setores.Rows
                cmbEstoque.Properties.Items.Add(linha("Nome").ToString)
                If principal < 0 AndAlso linha("Principal").ToString = "SIM" Then principal = cmbEstoque.Properties.Items.Count - 1
            Next
            If cmbEstoque.Properties.Items.Count = 0 Then cmbEstoque.Properties.Items.Add("ESTOQUE CENTRAL")
            cmbEstoque.SelectedIndex = IIf(principal >= 0, principal, 0)
        Catch ex As Exception
            carregandoEmpresas = False
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Function ValorTela(ByVal texto As String) As String
        If IsNumeric(texto) Then Return CDbl(texto).ToString
        Return "0"
    End Function

    ''' <summary>
    ''' Fills NotaFiscal with the header on screen: store, control number, invoice data, supplier,
    ''' its cost centre and the invoice totals.
    ''' </summary>
    Private Sub PreparaCabecalhoNota()
        NotaFiscal.IdLojaCadastro = Idloja
        NotaFiscal.NumeroControle = IIf(IsNumeric(txtNumeroControle.Text), txtNumeroControle.Text, "")
        NotaFiscal.EntradaXml = ImportacaoXml
        NotaFiscal.TipoEntrada = IIf(ImportacaoXml, "XML", "Manual")
        NotaFiscal.Bonificada = IIf(chkBonificada.Checked, "1", "0")
        NotaFiscal.NumeroPedidoCompra = IIf(IsNumeric(txtNumeroPedido.Text), txtNumeroPedido.Text, "0")
        NotaFiscal.IdentificacaoNFe.DataEmissao = dtpEmissao.EditValue
        NotaFiscal.IdentificacaoNFe.nNF = txtNumeroNotaFiscal.Text
        NotaFiscal.IdentificacaoNFe.modulo = txtModeloNf.Text
        NotaFiscal.IdentificacaoNFe.serie = txtSerieNf.Text

        NotaFiscal.Emitente.CodigoFornecedor = txtCodigoFornecedor.Text
        NotaFiscal.Emitente.CNPJ = txtCnpjFornecedor.Text
        NotaFiscal.Emitente.xFant = txtFantasiaFornecedor.Text
        NotaFiscal.Emitente.xNome = txtRazaoFornecedor.Text
        NotaFiscal.Emitente.Plano1 = txtPlanoConta1Fornecedor.Text
        NotaFiscal.Emitente.Plano2 = txtPlanoConta2Fornecedor.Text
        NotaFiscal.Emitente.Plano3 = txtPlanoConta3Fornecedor.Text
        NotaFiscal.Emitente.Plano4 = txtPlanoConta4Fornecedor.Text

        ' Taxes read from an XML stay as they were stored; the amounts typed on screen replace the
        ' rest.
        If IsNumeric(txtNumeroControle.Text) Then
            Dim cabecalho As DataTable = NotaFiscal.CarregaInformacaoComprasEntrada()
            If cabecalho.Rows.Count > 0 Then
                Dim r As DataRow = cabecalho.Rows(0)
                NotaFiscal.TotalNfe.vBC = r("ICMSTot_vBC").ToString
                NotaFiscal.TotalNfe.vICMS = r("ICMSTot_vICMS").ToString
                NotaFiscal.TotalNfe.vBCST = r("ICMSTot_vBCST").ToString
                NotaFiscal.TotalNfe.vII = r("ICMSTot_vII").ToString
                NotaFiscal.TotalNfe.vPIS = r("ICMSTot_vPIS").ToString
                NotaFiscal.TotalNfe.vCOFINS = r("ICMSTot_vCOFINS").ToString
                NotaFiscal.TotalNfe.vTotTrib = r("ICMSTot_vTotTrib").ToString
                NotaFiscal.IdentificacaoNFe.DataEmissao = dtpEmissao.EditValue
                NotaFiscal.IdentificacaoNFe.nNF = txtNumeroNotaFiscal.Text
                NotaFiscal.IdentificacaoNFe.modulo = txtModeloNf.Text
                NotaFiscal.IdentificacaoNFe.serie = txtSerieNf.Text
            End If
        End If
        NotaFiscal.TotalNfe.vProd = ValorTela(txtValorProduto.Text)
        NotaFiscal.TotalNfe.vST = ValorTela(txtValorSt.Text)
        NotaFiscal.TotalNfe.vFrete = ValorTela(txtValorFrete.Text)
        NotaFiscal.TotalNfe.vSeg = ValorTela(txtValorSeguro.Text)
        NotaFiscal.TotalNfe.vDesc = ValorTela(txtValorDesconto.Text)
        NotaFiscal.TotalNfe.vOutro = ValorTela(txtValorAcrescimo.Text)
        NotaFiscal.TotalNfe.vIPI = ValorTela(txtValorIPI.Text)
        NotaFiscal.TotalNfe.vNF = ValorTela(txtValorNfe.Text)
        NotaFiscal.AcrescimoManual = ValorTela(txtValorAcrescimo.Text)
        NotaFiscal.DescontoManual = ValorTela(txtValorDesconto.Text)
    End Sub

    ''' <summary>
    ''' Checks the invoice header needed before anything is written.
    ''' </summary>
    Private Function CabecalhoValido() As Boolean
        If Not IsNumeric(txtNumeroNotaFiscal.Text) Then
            MsgBox("Necessário informar o numero da nota fiscal,operação cancelada!", vbCritical, "Gw")
            txtNumeroNotaFiscal.Focus()
            Return False
        End If
        If Not IsNumeric(txtModeloNf.Text) Then
            MsgBox("Necessário informar o modelo da nota fiscal,operação cancelada!", vbCritical, "Gw")
            txtModeloNf.Focus()
            Return False
        End If
        If Not IsNumeric(txtSerieNf.Text) Then
            MsgBox("Necessário informar o numero de série da nota fiscal,operação cancelada!", vbCritical, "Gw")
            txtSerieNf.Focus()
            Return False
        End If
        If Not IsDate(dtpEmissao.EditValue) Then
            MsgBox("Data de emissão inválida,operação cancelada!", vbCritical, "Gw")
            dtpEmissao.Focus()
            Return False
        End If
        If Not IsNumeric(txtCodigoFornecedor.Text) OrElse txtFantasiaFornecedor.Text = "" Then
            MsgBox("Necessário informar o fornecedor,operação cancelada!", vbCritical, "Gw")
            If txtCodigoFornecedor.Enabled Then txtCodigoFornecedor.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Saves the item on screen into the invoice (the first item creates the invoice). An item of
    ''' an imported XML is edited in place: its taxes and codes from the file stay.
    ''' </summary>
    Private Sub GravaItem(ByVal entradaPorArquivoXml As Boolean)
        Try
            If Not CabecalhoValido() Then Exit Sub

            If ImportacaoXml AndAlso idLancamentoProduto = "" Then
                MsgBox("Selecione na lista o produto da nota fiscal a ser alterado,operação cancelada!", vbCritical, "Gw")
                grdControlProdutos.Focus()
                Exit Sub
            End If
            If Not ImportacaoXml AndAlso Not IsNumeric(txtCodigoProduto.Text) Then
                MsgBox("Necessário informar o produto,operação cancelada!", vbCritical, "Gw")
                txtCodigoProduto.Focus()
                Exit Sub
            End If
            If txtDescricaoProduto.Text = "" Then
                MsgBox("Produto não encontrado,operação cancelada!", vbCritical, "Gw")
                txtCodigoProduto.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtQtd.Text) OrElse CDbl(txtQtd.Text) <= 0 Then
                MsgBox("Necessário informar a quantidade,operação cancelada!", vbCritical, "Gw")
                txtQtd.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtValorUnitario.Text) OrElse CDbl(txtValorUnitario.Text) < 0 Then
                MsgBox("Necessário informar o valor unitário,operação cancelada!", vbCritical, "Gw")
                txtValorUnitario.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtFator.Text) OrElse CDbl(txtFator.Text) <= 0 Then
                MsgBox("Necessário informar o fator do produto,operação cancelada!", vbCritical, "Gw")
                txtFator.Focus()
                Exit Sub
            End If
            If cmbUndCompra.Text = "" Or cmbUndVenda.Text = "" Then
                MsgBox("Necessário informar as unidades de compra e venda,operação cancelada!", vbCritical, "Gw")
                cmbUndCompra.Focus()
                Exit Sub
            End If
            If txtGrupo.Text = "" Or txtSubGrupo.Text = "" Then
                MsgBox("Necessário selecionar o Grupo e SubGrupo!", vbCritical, "Gw")
                txtGrupo.Focus()
                Exit Sub
            End If
            If txtPlano1.Text = "" Or txtPlano2.Text = "" Then
                MsgBox("Necessário selecionar o centro de custo deste produto,operação cancelada!", vbCritical, "Gw")
                txtPlano1.Focus()
                Exit Sub
            End If

            PreparaCabecalhoNota()
            NotaFiscal.IdProdutoLancamentoNfe = idLancamentoProduto
            NotaFiscal.ProdutoNfe.cProd = ""
            NotaFiscal.ProdutoNfe.ValorIPI = 0
            NotaFiscal.ProdutoNfe.ValorST = 0
            If IsNumeric(idLancamentoProduto) AndAlso IsNumeric(txtNumeroControle.Text) Then
                ' The stored line keeps what came from the file or the order (codes, taxes).
                NotaFiscal.CarregaVariaveisProduto()
                For Each linha As DataRow In NotaFiscal.CarregaDadosProdutoNotaFiscal().Rows
                    If linha("id").ToString = idLancamentoProduto Then
                        NotaFiscal.ProdutoNfe.ValorIPI = CDbl(IIf(IsDBNull(linha("valor_ipi")), 0, linha("valor_ipi")))
                        NotaFiscal.ProdutoNfe.ValorST = CDbl(IIf(IsDBNull(linha("valor_st")), 0, linha("valor_st")))
                    End If
                Next
            End If

            Dim qtd As Double = CDbl(txtQtd.Text)
            Dim unitario As Double = CDbl(txtValorUnitario.Text)
            Dim acrescimo As Double = IIf(IsNumeric(txtAcrescimo.Text), CDbl(ValorTela(txtAcrescimo.Text)), 0)
            Dim desconto As Double = IIf(IsNumeric(txtDescontoProduto.Text), CDbl(ValorTela(txtDescontoProduto.Text)), 0)

            With NotaFiscal.ProdutoNfe
                .CodigoProdutoInterno = IIf(IsNumeric(txtCodigoProduto.Text), txtCodigoProduto.Text, "0")
                .xProd = txtDescricaoProduto.Text
                .qCom = qtd
                .qTrib = qtd
                .vUnCom = unitario
                .vUnTrib = unitario
                .SubTotal = qtd * unitario
                .vOutro = acrescimo
                .vDesc = desconto
                .vProd = (qtd * unitario) + acrescimo - desconto
                .uCom = cmbUndCompra.Text
                .uTrib = cmbUndCompra.Text
                .UnidadeVenda = cmbUndVenda.Text
                .FatorProduto = CDbl(txtFator.Text)
                .Grupo = txtGrupo.Text
                .SubGrupo = txtSubGrupo.Text
                .Plano1 = txtPlano1.Text
                .Plano2 = txtPlano2.Text
                .Plano3 = txtPlano3.Text
                .Plano4 = txtPlano4.Text
                .Estoque = IIf(chkEstoque.Checked, "1", "0")
            End With

            If ImportacaoXml Then
                Dim aviso As String = NotaFiscal.VerificaProdutoLancadoXml()
                If aviso <> "" Then
                    MsgBox(aviso, vbCritical, "Gw")
                    txtCodigoProduto.Focus()
                    Exit Sub
                End If
            End If

            If Not NotaFiscal.GravaItemNota(entradaPorArquivoXml) Then
                MsgBox("Não foi possível gravar o produto,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If

            txtNumeroControle.Text = NotaFiscal.NumeroControle
            CarregaInformacoesNfe()
            LimpaCamposLancamento()
            DesabilitaCampos(False)
            CarregaListaNfePendente()
            txtCodigoProduto.Select()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the item chosen in the list after confirmation.
    ''' </summary>
    Private Sub ExcluirProduto()
        Try
            If Not IsNumeric(txtNumeroControle.Text) Then Exit Sub
            Dim dr As DataRow = grdViewProdutos.GetFocusedDataRow
            If IsNothing(dr) Then
                MsgBox("Selecione o produto a ser excluído,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If
            If MsgBox("Deseja realmente excluir o produto " & dr("Descrição").ToString & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub

            NotaFiscal.IdLojaCadastro = Idloja
            NotaFiscal.NumeroControle = txtNumeroControle.Text
            NotaFiscal.Emitente.CodigoFornecedor = txtCodigoFornecedor.Text
            NotaFiscal.IdProdutoLancamentoNfe = dr("id").ToString
            NotaFiscal.ProdutoNfe.CodigoProdutoInterno = dr("Cód.Int").ToString
            If IsNumeric(dr("Cód.Int").ToString) AndAlso CDbl(dr("Cód.Int").ToString) > 0 Then
                NotaFiscal.ExcluirProdutoNfe()
            Else
                NotaFiscal.ExcluirItemNfe()
            End If

            CarregaInformacoesNfe()
            If Not ImportacaoXml Then txtValorProduto.Text = FormataMoedaBrasil2CasasDecimais(NotaFiscal.ObterValorNotaFiscal())
            LimpaCamposLancamento()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the invoice being entered (its items and instalments too) after confirmation.
    ''' </summary>
    Private Sub ExcluirNfe()
        Try
            If Not IsNumeric(txtNumeroControle.Text) Then
                MsgBox("Nenhuma nota fiscal em lançamento,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If
            If MsgBox("Deseja realmente excluir a nota fiscal Nº Ctrl " & txtNumeroControle.Text & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            NotaFiscal.IdLojaCadastro = Idloja
            NotaFiscal.NumeroControle = txtNumeroControle.Text
            NotaFiscal.ExcluirNfe()
            NovoForm()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the instalment typed (number, due date, value) into the invoice.
    ''' </summary>
    Private Sub GravaDuplicata()
        Try
            If Not IsNumeric(txtNumeroControle.Text) Then
                MsgBox("Necessário lançar os produtos da nota fiscal antes das duplicatas,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If
            If Not IsDate(dtpVencimento.EditValue) Then
                MsgBox("Data de vencimento inválida,operação cancelada!", vbCritical, "Gw")
                dtpVencimento.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtValorDupliacata.Text) OrElse CDbl(txtValorDupliacata.Text) <= 0 Then
                MsgBox("Necessário informar o valor da duplicata,operação cancelada!", vbCritical, "Gw")
                txtValorDupliacata.Focus()
                Exit Sub
            End If

            NotaFiscal.IdLojaCadastro = Idloja
            NotaFiscal.NumeroControle = txtNumeroControle.Text
            NotaFiscal.IdentificacaoNFe.DataEmissao = dtpEmissao.EditValue
            NotaFiscal.IdentificacaoNFe.nNF = txtNumeroNotaFiscal.Text
            NotaFiscal.Fornecedor.IdLojaCadastro = Idloja
            NotaFiscal.Fornecedor.CodigoFornecedor = txtCodigoFornecedor.Text
            NotaFiscal.Fornecedor.CarregaInformacoesFornecedores()
            NotaFiscal.Faturamento.nDup = Trim(txtNumeroDupliacata.Text)
            NotaFiscal.Faturamento.dVenc = dtpVencimento.EditValue
            NotaFiscal.Faturamento.vDup = CDbl(txtValorDupliacata.Text)
            NotaFiscal.GravaFatura()

            CarregaInformacaoFaturaLista()
            txtNumeroDupliacata.Text = ""
            txtValorDupliacata.Text = ""
            dtpVencimento.EditValue = DateTime.Now.Date
            txtNumeroDupliacata.Select()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the instalment chosen in the list after confirmation.
    ''' </summary>
    Private Sub ExcluiDupliacata()
        Try
            Dim dr As DataRow = grdViewDuplicata.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            If MsgBox("Deseja realmente excluir a duplicata " & dr("Nº Duplicata").ToString & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            NotaFiscal.IdLojaCadastro = Idloja
            NotaFiscal.Faturamento.IdLancamento = dr("id").ToString
            NotaFiscal.ExcluiFatura()
            CarregaInformacaoFaturaLista()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Finishes the invoice: every item needs its group, cost centre and coherent units; unless it
    ''' is a bonus, its instalments must add up to the invoice value. The goods go into the store
    ''' and sector chosen, the instalments become payable accounts.
    ''' </summary>
    Private Sub FinalizarNfe()
        Try
            If Not IsNumeric(txtNumeroControle.Text) Then
                MsgBox("Nenhuma nota fiscal em lançamento,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If
            If Not CabecalhoValido() Then Exit Sub
            If txtPlanoConta1Fornecedor.Text = "" Or txtPlanoConta2Fornecedor.Text = "" Then
                MsgBox("Necessário informar o centro de custo do fornecedor,operação cancelada!", vbCritical, "Gw")
                txtPlanoConta1Fornecedor.Focus()
                Exit Sub
            End If
            Dim empresa As EmpresaEstoque = EmpresaSelecionada()
            If IsNothing(empresa) OrElse cmbEstoque.Text = "" Then
                MsgBox("Necessário selecionar a empresa e o estoque de entrada,operação cancelada!", vbCritical, "Gw")
                cmbEmpresas.Focus()
                Exit Sub
            End If

            NotaFiscal.IdLojaCadastro = Idloja
            NotaFiscal.NumeroControle = txtNumeroControle.Text
            NotaFiscal.VerificaPendenciaProduto()

            If Not chkBonificada.Checked Then
                Dim totalDuplicatas As Double = CDbl(NotaFiscal.ObterValorDuplicata())
                Dim totalNota As Double = CDbl(ValorTela(txtValorNfe.Text))
                If totalDuplicatas = 0 Then
                    If MsgBox("Esta nota fiscal não possui duplicatas, deseja finalizar assim mesmo ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then
                        Aba_Faturamento.Show()
                        Exit Sub
                    End If
                ElseIf Math.Round(totalDuplicatas, 2) <> Math.Round(totalNota, 2) Then
                    MsgBox("O valor das duplicatas (R$ " & FormataMoedaBrasil2CasasDecimais(totalDuplicatas) & ") difere do valor da nota fiscal (R$ " & FormataMoedaBrasil2CasasDecimais(totalNota) & "),operação cancelada!", vbCritical, "Gw")
                    Aba_Faturamento.Show()
                    Exit Sub
                End If
            End If

            If MsgBox("Deseja finalizar a nota fiscal Nº " & txtNumeroNotaFiscal.Text & " ?" & vbCrLf & "Estoque de entrada: " & empresa.Nome & " - " & cmbEstoque.Text, vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub

            PreparaCabecalhoNota()
            NotaFiscal.IdLojaEstoque = empresa.Codigo
            NotaFiscal.SetorEstoque = cmbEstoque.Text
            If NotaFiscal.FinalizaEntradaNfe() Then
                MsgBox("Nota fiscal finalizada com sucesso!", vbInformation, "Gw")
                NovoForm()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub VoltarTela()
        Me.Close()
    End Sub

End Class
