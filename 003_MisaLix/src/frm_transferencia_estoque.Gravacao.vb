' Records a stock transfer of goods between two stores and its setors. Gravar checks the header
' and product fields and reads the entry store's current stock through historicoEstoque. It then
' loads product data for the exit store and the entry store, works out the before and after
' quantities on both sides, and saves one item through transferenciaMercadoria.
' ExcluirTransferencia deletes a whole transfer, taken either from the edit tab or from the
' pending list. All routines share the transferenciaMercadoria field: each creates it when it is
' Nothing and sets it back to Nothing when done, so the grid loaders also discard any instance a
' caller has prepared.
Imports System.Math
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public Class frm_transferencia_estoque
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Rotinas"


#Region "Formulario"
    ''' <summary>
    ''' Deletes the transfer chosen on the active tab after the user confirms. Tab 0 uses the number
    ''' in the header label and the exit store code, and needs at least one product row. Tab 1 uses
    ''' the license store and the focused row of the pending grid. Nothing is done on any tab index
    ''' of 2 or higher.
    ''' </summary>
    Private Sub ExcluirTransferencia()
        Try
            If IsNothing(transferenciaMercadoria) Then
                transferenciaMercadoria = New cls_transferencia_estoque
            End If

            If TabControlTranferencia.SelectedTabPageIndex <> 2 Then

                If TabControlTranferencia.SelectedTabPageIndex = 0 Then

                    ' A blank or non-numeric label means no transfer is loaded yet, so the user is
                    ' sent to the pending tab to pick one.
                    If Not IsNumeric(lblNumeroTranferenciaMercadoria.Text) Then
                        MsgBox("Necessário Selecionar Uma Transferência para exclusão", MsgBoxStyle.Critical, "Gw")
                        TabControlTranferencia.SelectedTabPage = aba_transferenciaPendentes
                        grdControlTransferenciasPendentes.Focus()
                        Exit Sub
                    End If

                    ' Runs only after the IsNumeric check, so CDec cannot fail on text here. Zero
                    ' or negative numbers are rejected the same way.
                    If CDec(lblNumeroTranferenciaMercadoria.Text) <= 0 Then
                        MsgBox("Necessário Selecionar Uma Transferência para exclusão", MsgBoxStyle.Critical, "Gw")
                        TabControlTranferencia.SelectedTabPage = aba_transferenciaPendentes
                        grdControlTransferenciasPendentes.Focus()
                        Exit Sub
                    End If

                    ' A transfer loaded on tab 0 with an empty product grid is left alone without
                    ' any message.
                    If grdViewProdutosTransferencia.RowCount <= 0 Then
                        Exit Sub
                    End If

                    transferenciaMercadoria.idloja = txtCodigoLojaSaida.Text
                    transferenciaMercadoria.numero_transferencia = lblNumeroTranferenciaMercadoria.Text
                End If

                If TabControlTranferencia.SelectedTabPageIndex = 1 Then
                    transferenciaMercadoria.idloja = mdllicenca.Idloja
                    If grdViewTransferenciasPendentes.RowCount > 0 Then
                        ' Only the focused row counts; selecting several rows still deletes a
                        ' single transfer.
                        Dim DataRow As DataRow = grdViewTransferenciasPendentes.GetFocusedDataRow()

                        If IsNothing(DataRow) Then
                            Exit Sub
                        End If
                        transferenciaMercadoria.numero_transferencia = DataRow.Item("Nº de Transferência").ToString
                    End If
                End If

                If transferenciaMercadoria.numero_transferencia <= 0 Then
                    Exit Sub
                End If

                ' DefaultButton2 makes No the default, so pressing Enter does not delete.
                If MsgBox("Você confirma a exclusão da Transferência Nº " & CStr(transferenciaMercadoria.numero_transferencia) & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    transferenciaMercadoria.Excluir()

                    ' After deleting the transfer being edited, Novo resets the edit tab so it
                    ' does not keep showing the removed transfer.
                    If TabControlTranferencia.SelectedTabPageIndex = 0 Then
                        Call Novo()
                    End If
                    ' Reloading the pending list also sets transferenciaMercadoria to Nothing, so
                    ' Excluir must be called before this line.
                    CarregaInformacoesGridTransferenciasPendentes()
                End If
            End If

            transferenciaMercadoria = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try


    End Sub

    Private Sub Voltar()
        Try
            ' Asks before closing only when a transfer number or a product code is present. An
            ' empty form closes at once.
            If IsNumeric(lblNumeroTranferenciaMercadoria.Text) Or IsNumeric(txtCodigoProduto.Text) Or _
                IsNumeric(lblNumeroTranferenciaMercadoria.Text) And IsNumeric(txtCodigoProduto.Text) Then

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
    ''' Saves the current product as one item of the transfer and returns True on success. It
    ''' returns False when a check fails, the product is missing in the exit store, or an exception
    ''' is logged. Every check runs before any value is assigned to transferenciaMercadoria, so a
    ''' rejected entry changes nothing.
    ''' </summary>
    Public Function Gravar() As Boolean

        Dim CodigoProduto As Double
        Dim DescricaoProduto As String
        Dim Qtd_Compra_Informada As Double
        Dim Qtd_Venda_Informada As Double
        Dim Fator_Venda_Produto As Double
        Dim Fator_Compra_Produto As Double
        Dim Fator_Venda_Produto_Entrada As Double
        Dim Fator_Compra_Produto_Entrada As Double

        Dim Und_Compra_Produto As String
        Dim Und_Venda_Produto As String
        Dim Plano_Conta1 As String
        Dim Plano_Conta2 As String
        Dim Plano_Conta3 As String
        Dim Plano_Conta4 As String

        Dim Estoque_Entrada_Venda_Anterior As Double
        Dim Estoque_Entrada_Compra_Anterior As Double
        Dim Estoque_Entrada_Venda_Atual As Double
        Dim Estoque_Entrada_Compra_Atual As Double


        Dim Preco_Compra As String
        Dim Preco_Venda As String

        Dim NumeroTransferencia As String
        Dim Grupo_Produto As String

        Dim Subgrupo_Produto As String

        Dim Linha_Corrente As Integer
        Dim UndVenda As String
        Dim Data_Base_Estoque As String

        Dim Estoque_Venda_Anterior As Double
        Dim Estoque_Venda_Atual As Double
        Dim Estoque_Compra_Anterior As Double
        Dim Estoque_Compra_Atual As Double

        Dim tabela As DataTable

        Try
            If IsNothing(transferenciaMercadoria) Then
                transferenciaMercadoria = New cls_transferencia_estoque
            End If

            tabela = New DataTable

            ' IsDate is tested before CDate, so the future-date check that follows cannot throw on
            ' an empty editor.
            If Not IsDate(dtpDataTranferencia.EditValue) Then
                MsgBox("Data de transferência inválida!", MsgBoxStyle.RetryCancel, "Gw")
                dtpDataTranferencia.Focus()
                Return False
            End If


            If CDate(dtpDataTranferencia.EditValue) > Date.Now.Date Then
                MsgBox("Data de transferência superior a data atual,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                dtpDataTranferencia.Select()
                Return False
            End If

            ' Accents are removed and the text is trimmed before the test, so a description of
            ' only spaces counts as missing.
            If Trim(RemoveAcentos(txtDescricaoLojaSaida.Text)) = "" Then
                MsgBox("Descrição loja de saída não informada , operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtDescricaoLojaSaida.Select()
                Return False
            End If

            If Trim(RemoveAcentos(txtDescricaoLojaEntrada.Text)) = "" Then
                MsgBox("Descrição loja de entrada não informada , operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtDescricaoLojaEntrada.Select()
                Return False
            End If

            If Not IsNumeric(txtCodigoEstoqueSaida.Text) Then
                MsgBox("Código estoque Saída não informado , operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtDescricaoEstoqueSaida.Select()
                Return False
            End If

            If Not IsNumeric(txtCodigoEstoqueEntrada.Text) Then
                MsgBox("Código estoque entrada não informado , operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtDescricaoEstoqueEntrada.Focus()
                Return False
            End If

            If txtDescricaoEstoqueSaida.Text = "" Then
                MsgBox("Descrição estoque saída não informada , operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtDescricaoEstoqueSaida.Focus()
                Return False
            End If

            If txtDescricaoEstoqueEntrada.Text = "" Then
                MsgBox("Descrição estoque entrada não informado , operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtDescricaoEstoqueEntrada.Focus()
                Return False
            End If

            If Not IsNumeric(txtCodigoProduto.Text) Then
                MsgBox("Necessário informar o produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoProduto.Focus()
                Return False
            End If

            If lblDescricaoProduto.Text = "" Then
                MsgBox("Necessário informar o código do Produto!", MsgBoxStyle.Critical, "Gw")
                txtCodigoProduto.Focus()
                Return False
            End If

            ' A non-numeric current stock is treated as zero, so the Double conversion for
            ' estoqueAtual cannot fail.
            If Not IsNumeric(lblQuantidadeEstoqueAtual.Text) Then
                lblQuantidadeEstoqueAtual.Text = "0"
            End If

            If Not IsNumeric(lblTotalQtd.Text) Then
                MsgBox("Necessário informar a quantidade,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtQtdCompra.Focus()
                Return False

            Else
                ' Only reached when the text is numeric. A zero or negative total is rejected
                ' here, before any stock figure is worked out.
                If lblTotalQtd.Text <= 0 Then
                    MsgBox("Necessário informar a quantidade,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    txtQtdCompra.Focus()
                    Return False
                End If

            End If


            CodigoProduto = txtCodigoProduto.Text
            DescricaoProduto = lblDescricaoProduto.Text

            If Not IsNumeric(lblTotalQtd.Text) Then
                MsgBox("Necessário informar a quantidade!", MsgBoxStyle.Critical, "Gw")
                txtQtdVenda.Focus()
                Return False
            End If

            Dim estoqueAtual As Double = lblQuantidadeEstoqueAtual.Text
            Dim qtdTotal As Double = lblTotalQtd.Text

            ' The lookup is set to the entry store, its setor and the transfer date. The
            ' quantities it returns are therefore the entry side's stock before this item.
            historicoEstoque.Produto.CodigoProduto = txtCodigoProduto.Text
            historicoEstoque.Produto.IdLojaCadastro = txtCodigoLojaEntrada.Text
            historicoEstoque.Produto.SetorEstoque = txtDescricaoEstoqueEntrada.Text
            historicoEstoque.Data.DataEstoque = dtpDataTranferencia.EditValue


            '   ''Pesquisa quantidade de produto no estoque

            If historicoEstoque.ObterQuantidadeProduto(True) Then
                ' If the lookup fails, both previous values keep their Double default of 0. The
                ' entry side is then treated as having no stock.
                Estoque_Venda_Anterior = historicoEstoque.Produto.QtdUndVenda
                Estoque_Compra_Anterior = historicoEstoque.Produto.QtdUndCompra
            End If


            ''Nova Qtd

            If qtdTotal <= 0 Then
                MsgBox("Qtd inválida!", MsgBoxStyle.Critical, "Gw")
                txtQtdCompra.Focus()
                Return False

            End If


            ' The exit store lookup supplies the accounting plans, group, subgroup, prices, units
            ' and purchase factor. The sale factor is fixed at 1, so sale quantities are in base
            ' units.
            produto.IdLojaCadastro = txtCodigoLojaSaida.Text

            tabela = produto.PesquisaProduto(txtCodigoProduto.Text, True)

            If tabela.Rows.Count > 0 Then
                Plano_Conta1 = tabela.Rows(0).Item("plano1_compras")
                Plano_Conta2 = tabela.Rows(0).Item("plano2_compras")
                Plano_Conta3 = tabela.Rows(0).Item("plano3_compras")
                Plano_Conta4 = tabela.Rows(0).Item("plano4_compras")

                Grupo_Produto = tabela.Rows(0).Item("Grupo")

                Subgrupo_Produto = tabela.Rows(0).Item("Subgrupo")

                Preco_Compra = tabela.Rows(0).Item("Preco_compra")
                Preco_Venda = tabela.Rows(0).Item("valor_venda")


                Und_Compra_Produto = tabela.Rows(0).Item("Und_Compra")
                Und_Venda_Produto = tabela.Rows(0).Item("Und_Venda")

                Fator_Venda_Produto = "1"
                Fator_Compra_Produto = tabela.Rows(0).Item("fator_conversao")
            Else
                ' Me.Enabled is set back to True before returning, so a missing product does not
                ' leave the form locked.
                MsgBox("Produto não encontrado!", MsgBoxStyle.Critical, "Gw")
                Me.Enabled = True
                Return False
            End If

            ' A second lookup, under the entry store, reads only that store's purchase factor.
            ' There is no Else branch, so a product missing in the entry store does not stop the
            ' save.
            produto.IdLojaCadastro = txtCodigoLojaEntrada.Text

            tabela = produto.PesquisaProduto(txtCodigoProduto.Text, True)

            If tabela.Rows.Count > 0 Then
                Fator_Venda_Produto_Entrada = "1"
                Fator_Compra_Produto_Entrada = tabela.Rows(0).Item("fator_conversao")
            End If

            ' Blank or non-numeric quantity boxes count as 0.
            Qtd_Venda_Informada = IIf(IsNumeric(txtQtdVenda.Text), txtQtdVenda.Text, 0)
            Qtd_Compra_Informada = IIf(IsNumeric(txtQtdCompra.Text), txtQtdCompra.Text, 0)

            ' Exit side in sale units: the current stock minus the total moved. Example: stock 100
            ' and total 24 give 76.
            Estoque_Venda_Atual = estoqueAtual - qtdTotal

            ' Exit side in purchase units: stock divided by the exit purchase factor, minus the
            ' purchase quantity typed. Example: 100 / 12 = 8.333, minus 2 gives 6.333, which then
            ' goes through FormataMoedaBrasil3CasasDecimais.
            Estoque_Compra_Atual = FormataMoedaBrasil3CasasDecimais((estoqueAtual / Fator_Compra_Produto) - Qtd_Compra_Informada)

            ' The selected unit line is always 1, and it is stored as und_selecionado.
            Linha_Corrente = 1


            ' The entry side gains the full total in sale units and total divided by the entry
            ' purchase factor in purchase units. Example: previous 10 and 2 with total 24 and
            ' factor 6 give 34 and 6.
            Estoque_Entrada_Venda_Atual = Estoque_Venda_Anterior + qtdTotal
            Estoque_Entrada_Compra_Atual = Estoque_Compra_Anterior + (qtdTotal / Fator_Compra_Produto_Entrada)
            Estoque_Entrada_Venda_Anterior = Estoque_Venda_Anterior
            Estoque_Entrada_Compra_Anterior = Estoque_Compra_Anterior

            ' idloja and numero_caixa come from the license module, meaning the store and till
            ' doing the operation. They are set apart from the exit and entry stores.
            transferenciaMercadoria.idloja = mdllicenca.Idloja
            transferenciaMercadoria.numero_caixa = mdllicenca.NumeroCaixa

            transferenciaMercadoria.idloja_saida = txtCodigoLojaSaida.Text
            transferenciaMercadoria.fantasia_saida = txtDescricaoLojaSaida.Text
            transferenciaMercadoria.setor_saida = txtDescricaoEstoqueSaida.Text

            transferenciaMercadoria.idloja_entrada = txtCodigoLojaEntrada.Text
            transferenciaMercadoria.fantasia_entrada = txtDescricaoLojaEntrada.Text
            transferenciaMercadoria.setor_entrada = txtDescricaoEstoqueEntrada.Text

            transferenciaMercadoria.data_base = dtpDataTranferencia.EditValue
            transferenciaMercadoria.plano_conta1 = Plano_Conta1
            transferenciaMercadoria.plano_conta2 = Plano_Conta2
            transferenciaMercadoria.plano_conta3 = Plano_Conta3
            transferenciaMercadoria.plano_conta4 = Plano_Conta4
            transferenciaMercadoria.grupo = Grupo_Produto
            transferenciaMercadoria.subgrupo = Subgrupo_Produto
            transferenciaMercadoria.codigo_produto = txtCodigoProduto.Text
            transferenciaMercadoria.descricao = lblDescricaoProduto.Text
            transferenciaMercadoria.preco_compra = Preco_Compra
            transferenciaMercadoria.preco_venda = Preco_Venda
            transferenciaMercadoria.und_venda = Und_Venda_Produto
            transferenciaMercadoria.und_compra = Und_Compra_Produto
            transferenciaMercadoria.fator_venda = Fator_Venda_Produto
            transferenciaMercadoria.fator_compra = Fator_Compra_Produto
            transferenciaMercadoria.estoque_fator_venda_anterior = Qtd_Venda_Anterior
            transferenciaMercadoria.estoque_fator_compra_anterior = Qtd_Compra_Anterior
            transferenciaMercadoria.qtdinformada_fator_venda = Qtd_Venda_Informada
            transferenciaMercadoria.qtdinformada_fator_compra = Qtd_Compra_Informada
            transferenciaMercadoria.estoque_fator_venda_atual = Estoque_Venda_Atual
            transferenciaMercadoria.estoque_fator_compra_atual = Estoque_Compra_Atual
            transferenciaMercadoria.observacao = txtObservacao.Text

            transferenciaMercadoria.und_selecionado = Linha_Corrente

            transferenciaMercadoria.estoque_entrada_venda_anterior = Estoque_Entrada_Venda_Anterior
            transferenciaMercadoria.estoque_entrada_compra_anterior = Estoque_Entrada_Compra_Anterior

            transferenciaMercadoria.estoque_entrada_venda_atual = Estoque_Entrada_Venda_Atual
            transferenciaMercadoria.estoque_entrada_compra_atual = Estoque_Entrada_Compra_Atual

            transferenciaMercadoria.QtdTotal = lblTotalQtd.Text

            ' The current label text is passed to Gravar and the value returned is written back to
            ' the label. The next item saved on this form then passes that same transfer number.
            lblNumeroTranferenciaMercadoria.Text = transferenciaMercadoria.Gravar(lblNumeroTranferenciaMercadoria.Text)


            ' Both grid loaders reuse transferenciaMercadoria and end by setting it to Nothing.
            ' They must run only after Gravar has used the filled-in object.
            CarregaInformacoesGridTransferenciasPendentes()
            CarregaInformacoesGridProdutosTransferencia()

            ' Once an item is saved, the store and exit setor pickers are locked, so later items
            ' go to the same stores. The entry setor stays editable only when the active tab is
            ' not 0.
            txtDescricaoLojaSaida.Enabled = False
            txtDescricaoEstoqueSaida.Enabled = False
            txtDescricaoLojaEntrada.Enabled = False
            If TabControlTranferencia.SelectedTabPageIndex <> 0 Then
                txtDescricaoEstoqueEntrada.Enabled = True
                btnPesquisaEstoqueEntrega.Enabled = True
            Else
                txtDescricaoEstoqueEntrada.Enabled = False
                btnPesquisaEstoqueEntrega.Enabled = False
            End If

            btnPesquisaEmpresaSaida.Enabled = False
            btnPesquisaEstoqueSaida.Enabled = False

            btnPesquisaEmpresaEntrada.Enabled = False

            ' Only the product fields are cleared, and focus returns to the product code so the
            ' next item can be typed.
            Call LimpaCamposProduto()
            txtCodigoProduto.Focus()

            tabela = Nothing
            ' The instance is dropped so the next routine starts from a fresh one.
            transferenciaMercadoria = Nothing
            Return True


        Catch ex As Exception
            ' Any runtime error is logged and reported as a failed save.
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Clears the header fields and then the product fields, and re-enables the form.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            Me.Enabled = True

            lblNumeroTranferenciaMercadoria.Text = ""

            txtCodigoLojaSaida.Text = ""
            txtDescricaoLojaSaida.Text = ""

            txtCodigoEstoqueSaida.Text = ""
            txtDescricaoEstoqueSaida.Text = ""

            txtCodigoLojaEntrada.Text = ""
            txtDescricaoLojaEntrada.Text = ""

            txtCodigoEstoqueEntrada.Text = ""
            txtDescricaoEstoqueEntrada.Text = ""

            ' An empty Text leaves the date invalid, so Gravar's IsDate check will fail until a
            ' new date is chosen.
            dtpDataTranferencia.Text = ""

            txtObservacao.Text = ""

            LimpaCamposProduto()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the pending transfers grid for the license store.
    ''' </summary>
    Private Sub CarregaInformacoesGridTransferenciasPendentes()
        Try

            If IsNothing(transferenciaMercadoria) Then
                transferenciaMercadoria = New cls_transferencia_estoque
            End If

            ' The grid is unbound first, so a failed load leaves it empty rather than showing
            ' stale rows.
            grdControlTransferenciasPendentes.DataSource = Nothing
            Try

                transferenciaMercadoria.idloja = mdllicenca.Idloja

                grdControlTransferenciasPendentes.DataSource = transferenciaMercadoria.CarregaListaTransferenciaEmpresaPendente

            Catch ex As Exception
                ' A load error is only shown to the user. The early exit skips the reset to
                ' Nothing below.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            transferenciaMercadoria = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the products of the transfer focused in the pending grid into the detail grid. Nothing
    ''' happens when the pending grid has no rows or no focused data row.
    ''' </summary>
    Private Sub CarregaInformacoesGridProdutosTransferenciaPendenteSelecionada()

        Dim dataRow As DataRow
        Dim numeroTransferencia As Double

        Try
            If grdViewTransferenciasPendentes.RowCount > 0 Then
                grdControlProdutosTransferenciaPendenteSelecionada.DataSource = Nothing

                ' Retrieve the underlying data row by using the GetFocusedDataRow method of the ColumnView.  
                dataRow = grdViewTransferenciasPendentes.GetFocusedDataRow()

                If Not IsNothing(dataRow) Then
                    If IsNothing(transferenciaMercadoria) Then
                        transferenciaMercadoria = New cls_transferencia_estoque
                    End If

                    ' The column value is converted to text and then implicitly to Double for the
                    ' item query.
                    numeroTransferencia = dataRow.Item("Nº de Transferência").ToString

                    Try
                        transferenciaMercadoria.idloja = mdllicenca.Idloja

                        grdControlProdutosTransferenciaPendenteSelecionada.DataSource = transferenciaMercadoria.CarregaListaProdutoTransferenciaPendente(numeroTransferencia)

                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try

                    transferenciaMercadoria = Nothing
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the product grid of the transfer being edited, using the exit store and the number
    ''' in the header label. It then applies the view mode, fits the columns and recomputes the
    ''' transfer total.
    ''' </summary>
    Private Sub CarregaInformacoesGridProdutosTransferencia()
        Try
            grdControlProdutosTransferencia.DataSource = Nothing
            Try

                If IsNothing(transferenciaMercadoria) Then
                    transferenciaMercadoria = New cls_transferencia_estoque
                End If

                transferenciaMercadoria.idloja = txtCodigoLojaSaida.Text
                transferenciaMercadoria.numero_transferencia = lblNumeroTranferenciaMercadoria.Text

                grdControlProdutosTransferencia.DataSource = transferenciaMercadoria.CarregaListaProdutoTransferencia

                ' The view mode is applied after binding, so it acts on the columns of the new
                ' data source.
                CarregaModoVisualizacao()

                grdViewProdutosTransferencia.BestFitColumns()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                ' On a load error the total is not recalculated, because the early exit skips
                ' CalculaValorTotalTransferencia.
                Exit Sub
            End Try

            transferenciaMercadoria = Nothing
            ' The total is worked out only after the grid has been rebound, so it reflects the
            ' freshly loaded rows.
            Call CalculaValorTotalTransferencia()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

#End Region

#End Region


End Class
