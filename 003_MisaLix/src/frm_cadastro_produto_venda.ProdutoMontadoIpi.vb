' Runs several parts of the product registration form. It keeps the Gw option checkboxes
' consistent with each other. It manages the Montado component list of the current product: look
' up a component, add it with a quantity, list, delete, and recompute the sale price from the
' components. It fills the IPI combo and shows the rate field only for some codes, and looks up
' the product typed in the e-commerce size section. The Montado routines share the ProdutoMontado
' field: each creates it when it is Nothing, uses it once and sets it back to Nothing, so no
' loaded data carries over between calls.
Imports DevExpress.XtraGrid

Partial Public Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The Gw tab is enabled only while the software box or the service box is checked. When
    ''' service is checked, software is cleared and the four service sub-options become editable.
    ''' When only software is checked, the sub-options are cleared and locked. The blocks after that
    ''' run in sequence, so a later block sees the checkbox states left by the earlier ones.
    ''' </summary>
    Public Sub RegraGwModuloVenda()
        Try

            If chkSoftwareGw.Checked = True Or chkServicoGw.Checked = True Then
                Aba_Gw.PageEnabled = True
                If chkServicoGw.Checked = True Then
                    chkSoftwareGw.Checked = False
                    chkGwInstalacao.Enabled = True
                    chkGwTreinamento.Enabled = True
                    chkGwAcompanhamento.Enabled = True
                    chkGwConsultoria.Enabled = True
                Else
                    chkServicoGw.Checked = False
                    chkGwInstalacao.Checked = False
                    chkGwTreinamento.Checked = False
                    chkGwAcompanhamento.Checked = False
                    chkGwConsultoria.Checked = False
                    chkGwInstalacao.Enabled = False
                    chkGwTreinamento.Enabled = False
                    chkGwAcompanhamento.Enabled = False
                    chkGwConsultoria.Enabled = False
                End If

            Else
                Aba_Gw.PageEnabled = False
            End If

            'Tela Gestor
            If chkGwGestorLight.Checked = True Then
                ' Light clears Full, so the Full check below also runs and clears the same two
                ' boxes again; Orcamento and Servico can stay checked only while Full is checked.
                chkGwGestoOrcamento.Checked = False
                chkGwGestorFull.Checked = False
                chkGwGestorServico.Checked = False
            End If
            If chkGwGestorFull.Checked = False Then
                chkGwGestoOrcamento.Checked = False
                chkGwGestorServico.Checked = False
            End If

            ' Bilheteiro clears both the direct group (Balcao, Mesa, Cartao, Delivery) and the
            ' Lancamento group, so none of them can stay checked alongside it.
            If chkGwBilheteiro.Checked = True Then

                chkGwMesaLancamento.Checked = False
                chkGwCartaoLancamento.Checked = False
                chkGwDeliveryLancamento.Checked = False

                chkGwBalcao.Checked = False
                chkGwMesa.Checked = False
                chkGwCartao.Checked = False
                chkGwDelivery.Checked = False


            End If


            ' The direct group and the Lancamento group exclude each other, and this block runs
            ' first. So if Mesa and MesaLancamento are both checked, MesaLancamento is cleared
            ' here, the next condition is then False, and Mesa survives.
            If chkGwMesa.Checked = True Or chkGwCartao.Checked = True Or chkGwDelivery.Checked = True Or chkGwBalcao.Checked = True Then
                chkGwMesaLancamento.Checked = False
                chkGwCartaoLancamento.Checked = False
                chkGwDeliveryLancamento.Checked = False
            End If
            If chkGwMesaLancamento.Checked = True Or chkGwCartaoLancamento.Checked = True Or chkGwDeliveryLancamento.Checked = True Then
                chkGwBalcao.Checked = False
                chkGwMesa.Checked = False
                chkGwCartao.Checked = False
                chkGwDelivery.Checked = False
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try


    End Sub


    Public Sub AbreFormConsultaProdutoMontado()
        Try

            ' The search settings go into the shared ConfiguracaoSistema.SetorProcura before the
            ' modal dialog opens, so that the dialog is opened with product search set to show the
            ' sale price and hide stock and purchase price.
            ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.CADASTRO_PRODUTO_MONTADO
            ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.CADASTRO_PRODUTO

            ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirEstoque = False
            ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirPrecoCompra = False
            ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirPrecoVenda = True

            frm_procura_geral_novo.ShowDialog()
            ' ShowDialog blocks until the search window closes, so focus returns to the component
            ' code box only afterwards.
            txtCodigoProdutoMontado.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Fills the description, unit and formatted price labels from the component whose code was
    ''' typed. A non-numeric code, or a code the load does not find, blanks those labels and the
    ''' quantity box. Load errors are shown in a message box instead of going through
    ''' GravaErroGeral.
    ''' </summary>
    Public Sub ConsultaProdutoMontado()
        Try

            If IsNumeric(txtCodigoProdutoMontado.Text) = True Then

                If IsNothing(ProdutoMontado) = True Then
                    ProdutoMontado = New cls_produto_venda
                End If

                ProdutoMontado.IdLojaCadastro = idloja

                Try
                    If ProdutoMontado.CarregaVariaveisProdutoSelecionado(txtCodigoProdutoMontado.Text, "") = True Then
                        lblDescricaoProdutoMontado.Text = ProdutoMontado.DescricaoProduto
                        lblUnidadeMontado.Text = ProdutoMontado.UnidadeVenda
                        lblPrecoUnitarioMontado.Text = FormataMoedaBrasil2CasasDecimais(ProdutoMontado.PrecoVenda)
                    Else
                        lblDescricaoProdutoMontado.Text = ""
                        txtQutMontado.Text = ""
                        lblUnidadeMontado.Text = ""
                        lblPrecoUnitarioMontado.Text = ""
                    End If

                    ' Releasing the shared instance here keeps the next Montado routine from
                    ' reusing values loaded for this lookup.
                    ProdutoMontado = Nothing

                Catch ex As Exception
                    ProdutoMontado = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try

            Else
                lblDescricaoProdutoMontado.Text = ""
                txtQutMontado.Text = ""
                lblUnidadeMontado.Text = ""
                lblPrecoUnitarioMontado.Text = ""
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The checks run in a fixed order, and each failure shows a message and leaves without saving:
    ''' main product code, then component code plus a loaded description, then that the two differ,
    ''' then the quantity.
    ''' </summary>
    Public Sub GravaProdutoMontado()
        Try

            If IsNumeric(txtCodigo.Text) = False Then
                MsgBox("Necessário informar o produto principal,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                xtpDadosProduto.Show()
                txtCodigo.Focus()
                Exit Sub
            End If

            ' An empty description label means ConsultaProdutoMontado did not find the typed code,
            ' so a numeric code alone is not enough.
            If IsNumeric(txtCodigoProdutoMontado.Text) = False Or lblDescricaoProdutoMontado.Text = "" Then
                MsgBox("Necessário informar o produto da montagem,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoProdutoMontado.Focus()
                Exit Sub
            End If

            ' The comparison is numeric, so codes such as "007" and "7" count as the same product.
            If CDbl(txtCodigo.Text) = CDbl(txtCodigoProdutoMontado.Text) Then
                MsgBox("Produto de montagem igual ao produto principal,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoProdutoMontado.Focus()
                Exit Sub
            End If


            ' A blank or non-numeric quantity defaults to 1 instead of being rejected.
            If IsNumeric(txtQutMontado.Text) = False Then
                txtQutMontado.Text = "1"
            End If

            ' The text is compared with 0 through implicit conversion, so "0" or "-2" cancels the
            ' operation.
            If txtQutMontado.Text <= 0 Then
                MsgBox("Quantidade inválida,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtQutMontado.Focus()
                Exit Sub
            End If

            ' The component travels to the save inside Produto.Montado. The GravarProduto(False)
            ' call that follows is what writes it.
            Produto.Montado.CodigoProduto = txtCodigoProdutoMontado.Text
            Produto.Montado.Qtd = txtQutMontado.Text

            ' When the save returns False, the routine stops before the input fields are cleared,
            ' so the user can correct them and try again.
            If GravarProduto(False) = False Then
                Exit Sub
            End If


            ' The list is reloaded before the price is recomputed, and both run after the save, so
            ' the grid and the sale price include the new component.
            Call CarregaListagemProdutoMontado()

            Call ObterValorProdutoMontado()

            'Limpa campos
            txtCodigoProdutoMontado.Text = ""
            lblDescricaoProdutoMontado.Text = ""
            lblUnidadeMontado.Text = ""
            txtQutMontado.Text = ""
            lblPrecoUnitarioMontado.Text = ""

            txtCodigoProdutoMontado.Focus()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing unless the main code is numeric and the Montado box is checked. Otherwise it
    ''' writes the value from ProdutoMontado.ObterValorProdutoMontado, formatted in Brazilian
    ''' currency with two decimals, into the sale price box. That box is locked while Montado is
    ''' checked, so this is how its value is filled.
    ''' </summary>
    Public Sub ObterValorProdutoMontado()
        Try

            If IsNumeric(txtCodigo.Text) = False Or chkMontado.Checked = False Then
                Exit Sub
            End If

            If IsNothing(ProdutoMontado) = True Then
                ProdutoMontado = New cls_produto_venda
            End If

            ProdutoMontado.IdLojaCadastro = idloja

            ProdutoMontado.CodigoProduto = txtCodigo.Text

            Try

                txtPrecoVenda.Text = FormataMoedaBrasil2CasasDecimais(ProdutoMontado.ObterValorProdutoMontado)

                ProdutoMontado = Nothing

            Catch ex As Exception
                ProdutoMontado = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the grid to the component list of the main product code. A non-numeric code leaves the
    ''' grid as it was.
    ''' </summary>
    Public Sub CarregaListagemProdutoMontado()

        Try
            If IsNumeric(txtCodigo.Text) = False Then
                Exit Sub
            End If

            If IsNothing(ProdutoMontado) = True Then
                ProdutoMontado = New cls_produto_venda
            End If

            ProdutoMontado.IdLojaCadastro = idloja

            ProdutoMontado.CodigoProduto = txtCodigo.Text


            Try
                grdControlMontado.DataSource = ProdutoMontado.CarregaListagemMontado
                ' BestFitColumns resizes each column to its content after the new data source is
                ' bound.
                grdViewMontado.BestFitColumns()
                ProdutoMontado = Nothing
            Catch ex As Exception
                ProdutoMontado = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the focused grid row's component from the main product after a confirmation. Nothing
    ''' happens when the grid is empty, the main code is not numeric, or no row has focus.
    ''' </summary>
    Public Sub ExcluiProdutoMontado()
        Dim RowExcluir As DataRow

        Try

            If grdViewMontado.RowCount > 0 And IsNumeric(txtCodigo.Text) = True Then

                RowExcluir = grdViewMontado.GetFocusedDataRow()

                If IsNothing(RowExcluir) = False Then
                    ' DefaultButton2 makes No the default answer, so pressing Enter does not
                    ' delete.
                    If MsgBox("Você confirma a exclusão deste item?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then

                        If IsNothing(ProdutoMontado) = True Then
                            ProdutoMontado = New cls_produto_venda
                        End If

                        ProdutoMontado.IdLojaCadastro = idloja
                        ProdutoMontado.CodigoProduto = txtCodigo.Text

                        ' The component is identified by the row's "Código" column, so the grid
                        ' source has to expose a column with that exact name.
                        ProdutoMontado.Montado.CodigoProduto = RowExcluir.Item("Código").ToString

                        Try
                            ' The delete has to run before the two reloads, because each of them
                            ' creates and then clears ProdutoMontado. Once they return, the field
                            ' is already Nothing.
                            ProdutoMontado.ExcluiProdutoMontado()

                            Call CarregaListagemProdutoMontado()

                            Call ObterValorProdutoMontado()

                            ProdutoMontado = Nothing

                        Catch ex As Exception
                            ProdutoMontado = Nothing
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End Try


                    End If

                End If

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Switches the form between a manual price and a price computed from components. When checked,
    ''' the Montado inputs are unlocked, the pizza, combo and montagem flags are cleared, and the
    ''' price is recomputed. When unchecked, the inputs are locked and the price box is unlocked
    ''' with its current value kept.
    ''' </summary>
    Private Sub RegraNegocioChkMontado()
        Try

            If chkMontado.Checked = True Then

                txtPrecoVenda.Enabled = False

                txtCodigoProdutoMontado.Enabled = True
                txtQutMontado.Enabled = True
                btnLocalizaMontado.Enabled = True
                btnGravaMontado.Enabled = True

                'Zera outras regras
                chkPizza.Checked = False
                chkPizzaMeio.Checked = False
                chkPizzaTerco.Checked = False
                chkPizzaQuarto.Checked = False
                chkFina.Checked = False
                chkMedia.Checked = False
                chkGrossa.Checked = False
                chkBorda.Checked = False
                chkCombo.Checked = False
                chkMontagem.Checked = False

                ObterValorProdutoMontado()


            Else
                txtCodigoProdutoMontado.Enabled = False
                txtQutMontado.Enabled = False
                btnLocalizaMontado.Enabled = False
                btnGravaMontado.Enabled = False

                txtPrecoVenda.Enabled = True


            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Each item is stored as the text "code=description", and CarregaCamposIpiSelecionado matches
    ''' the selection on that exact text. Any change to an entry here must also be made there. The
    ''' leading empty item lets the user select no code.
    ''' </summary>
    Public Sub CarregaComboIPI()

        Try
            cmbIPI.Properties.Items.Clear()

            cmbIPI.Properties.Items.Add("")
            cmbIPI.Properties.Items.Add("00=Entrada com recuperação de crédito")
            cmbIPI.Properties.Items.Add("01=Entrada tributada com alíquota zero")
            cmbIPI.Properties.Items.Add("02=Entrada isenta")
            cmbIPI.Properties.Items.Add("03=Entrada não-tributada")
            cmbIPI.Properties.Items.Add("04=Entrada imune")
            cmbIPI.Properties.Items.Add("05=Entrada com suspensão")
            cmbIPI.Properties.Items.Add("49=Outras entradas")
            cmbIPI.Properties.Items.Add("50=Saída tributada")
            cmbIPI.Properties.Items.Add("51=Saída tributada com alíquota zero")
            cmbIPI.Properties.Items.Add("52=Saída isenta")
            cmbIPI.Properties.Items.Add("53=Saída não-tributada")
            cmbIPI.Properties.Items.Add("54=Saída imune")
            cmbIPI.Properties.Items.Add("55=Saída com suspensão")
            cmbIPI.Properties.Items.Add("99=Outras saídas")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides and empties the rate field first, then shows it only for codes 00, 49, 50 and 99. For
    ''' example, choosing "50=Saída tributada" shows an empty rate field, and switching to "52=Saída
    ''' isenta" hides and empties it again. An empty or unmatched text also leaves it hidden.
    ''' </summary>
    Public Sub CarregaCamposIpiSelecionado()
        Try
            txtAliquotaIpi.Text = ""

            txtAliquotaIpi.Visible = False
            lblAliquotaIpi.Visible = False

            Select Case cmbIPI.Text
                Case "00=Entrada com recuperação de crédito"
                    txtAliquotaIpi.Text = ""
                    txtAliquotaIpi.Visible = True
                    lblAliquotaIpi.Visible = True
                    Exit Select

                Case "01=Entrada tributada com alíquota zero"
                    Exit Select
                Case "02=Entrada isenta"
                    Exit Select
                Case "03=Entrada não-tributada"
                    Exit Select
                Case "04=Entrada imune"
                    Exit Select
                Case "05=Entrada com suspensão"
                    Exit Select
                Case "49=Outras entradas"
                    txtAliquotaIpi.Text = ""
                    txtAliquotaIpi.Visible = True
                    lblAliquotaIpi.Visible = True
                    Exit Select
                Case "50=Saída tributada"
                    txtAliquotaIpi.Text = ""
                    txtAliquotaIpi.Visible = True
                    lblAliquotaIpi.Visible = True
                    Exit Select
                Case "51=Saída tributada com alíquota zero"
                    Exit Select
                Case "52=Saída isenta"
                    Exit Select
                Case "53=Saída não-tributada"
                    Exit Select
                Case "54=Saída imune"
                    Exit Select
                Case "55=Saída com suspensão"
                    Exit Select
                Case "99=Outras saídas"
                    txtAliquotaIpi.Text = ""
                    txtAliquotaIpi.Visible = True
                    lblAliquotaIpi.Visible = True
                    Exit Select
            End Select


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the code typed in the e-commerce section and shows its description. Unlike the
    ''' Montado lookups, it uses the form's Produto object, sets that object's CodigoProduto to the
    ''' typed code, and does not set the object back to Nothing.
    ''' </summary>
    Public Sub ConsultaProdutoTamanho()
        Try

            If IsNumeric(txtCodigoProdutoEcommerce.Text) = True Then

                If IsNothing(Produto) = True Then
                    Produto = New cls_produto_venda

                End If
                Produto.IdLojaCadastro = idloja
                Produto.CodigoProduto = txtCodigoProdutoEcommerce.Text


                Try
                    If Produto.CarregaVariaveisProdutoSelecionado(txtCodigoProdutoEcommerce.Text, "") = True Then
                        lblDescricaoProdutoEcommerce.Text = Produto.DescricaoProduto
                    Else
                        lblDescricaoProdutoEcommerce.Text = ""

                    End If

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try
            Else
                ' A non-numeric code also clears the size title, while a numeric code that is not
                ' found clears only the description.
                lblDescricaoProdutoEcommerce.Text = ""
                txtTituloTamanhoEcommerce.Text = ""
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
End Class
