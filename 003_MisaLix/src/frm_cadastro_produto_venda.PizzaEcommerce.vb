' Pizza e-commerce registration, product sizes, license-based tab hiding, markup printing and
' supplier reference fields for the sales product form. Every database action goes through the
' form's shared Produto object, which is created on first use and is loaded with the store id
' (Idloja) and the current product code (txtCodigo) before each call. Each save or delete is
' followed by a reload of the matching grid. Validation and user-facing failures appear as message
' boxes. Anything that escapes to the outer handler is passed to MdErroGeral.GravaErroGeral
' together with the legacy Err number and description.
Imports DevExpress
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views

Partial Public Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Links the current product to a pizza subgroup in one of four sectors: assembly, extras,
    ''' crusts or doughs. The sector's combo box supplies the subgroup. Each branch checks the same
    ''' two preconditions before touching Produto: a non-empty subgroup, and a numeric code with a
    ''' non-empty description. Only the Grava* method called differs between branches.
    ''' </summary>
    Sub GravaPizzaEcommerce(setorCadastro As SetorPizzaSelecao)
        Try
            Select Case setorCadastro
                Case SetorPizzaSelecao.MONTAGEM_PIZZA
                    If cboPizzaMontagem.Text = "" Then
                        MsgBox("Necessário selecionar o subgrupo,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If
                    ' Or does not short-circuit, so both tests always run. This is harmless here
                    ' because neither has side effects. An example of input that fails: a code of
                    ' "12A" with any description.
                    If Not IsNumeric(txtCodigo.Text) Or txtDescricao.Text = "" Then
                        MsgBox("Necessário selecionar o produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If
                    Try
                        ' Produto is created lazily and then reused, so any property set by an
                        ' earlier call stays on it unless it is overwritten here.
                        If IsNothing(Produto) Then Produto = New cls_produto_venda
                        Produto.IdLojaCadastro = Idloja

                        Produto.SubGrupo = cboPizzaMontagem.Text
                        Produto.CodigoProduto = txtCodigo.Text
                        Produto.DescricaoProduto = txtDescricao.Text
                        Produto.GravaPizzaMontagem()
                        ' This reloads all four pizza grids, not just the assembly grid, so one
                        ' call refreshes whichever sector was just saved.
                        CarregaListagemPizzaMontagem()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                Case SetorPizzaSelecao.PIZZA_ADICIONAIS
                    If cboPizzaAdicionais.Text = "" Then
                        MsgBox("Necessário selecionar o subgrupo,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If
                    If Not IsNumeric(txtCodigo.Text) Or txtDescricao.Text = "" Then
                        MsgBox("Necessário selecionar o produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If
                    Try
                        If IsNothing(Produto) Then Produto = New cls_produto_venda
                        Produto.IdLojaCadastro = Idloja

                        Produto.SubGrupo = cboPizzaAdicionais.Text
                        Produto.CodigoProduto = txtCodigo.Text
                        Produto.DescricaoProduto = txtDescricao.Text
                        Produto.GravaPizzaAdicionais()
                        ' The extras branch refreshes through the same shared method, which also
                        ' reloads the extras grid.
                        CarregaListagemPizzaMontagem()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                Case SetorPizzaSelecao.PIZZA_BORDAS
                    If cboPizzaBordas.Text = "" Then
                        MsgBox("Necessário selecionar o subgrupo,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If
                    If Not IsNumeric(txtCodigo.Text) Or txtDescricao.Text = "" Then
                        MsgBox("Necessário selecionar o produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If
                    Try
                        If IsNothing(Produto) Then Produto = New cls_produto_venda
                        Produto.IdLojaCadastro = Idloja

                        Produto.SubGrupo = cboPizzaBordas.Text
                        Produto.CodigoProduto = txtCodigo.Text
                        Produto.DescricaoProduto = txtDescricao.Text
                        Produto.GravaPizzaBorda()
                        CarregaListagemPizzaMontagem()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                Case SetorPizzaSelecao.PIZZA_MASSAS
                    If cboPizzaMassa.Text = "" Then
                        MsgBox("Necessário selecionar o subgrupo,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If
                    If Not IsNumeric(txtCodigo.Text) Or txtDescricao.Text = "" Then
                        MsgBox("Necessário selecionar o produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If
                    Try
                        If IsNothing(Produto) Then Produto = New cls_produto_venda
                        Produto.IdLojaCadastro = Idloja

                        Produto.SubGrupo = cboPizzaMassa.Text
                        Produto.CodigoProduto = txtCodigo.Text
                        Produto.DescricaoProduto = txtDescricao.Text
                        Produto.GravaPizzaMassa()
                        CarregaListagemPizzaMontagem()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
            End Select
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds all four pizza grids from Produto for the product in txtCodigo. Each grid's columns
    ''' are then fitted to their content. The product code is copied as raw text without a numeric
    ''' check, so the validity of the lookup depends on Produto's loaders.
    ''' </summary>
    Public Sub CarregaListagemPizzaMontagem()
        Try
            If IsNothing(Produto) Then Produto = New cls_produto_venda
            Produto.IdLojaCadastro = Idloja
            Try
                Produto.CodigoProduto = txtCodigo.Text

                ' Each grid gets a fresh data source on every call, so rows edited in a grid but
                ' not saved are discarded.
                grdControlPizzaMontagem.DataSource = Produto.CarregaPizzaMontagem
                grdViewPizzaMontagem.BestFitColumns()

                grdControlPizzaBorda.DataSource = Produto.CarregaPizzaBorda
                grdViewPizzaBorda.BestFitColumns()

                grdControlPizzaMassa.DataSource = Produto.CarregaPizzaMassa
                grdViewPizzaMassa.BestFitColumns()

                grdControlPizzaAdicionais.DataSource = Produto.CarregaPizzaAdicional
                grdViewPizzaAdicionais.BestFitColumns()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the pizza link shown in the focused row of the chosen sector's grid. The link is
    ''' identified by the product code plus that row's "subgrupo" column. Nothing happens, and no
    ''' message appears, when the grid is empty, the code is not numeric, the description is blank
    ''' or no row is focused.
    ''' </summary>
    Sub ExcluiPizza(setorCadastro As SetorPizzaSelecao)
        Try

            Select Case setorCadastro
                Case SetorPizzaSelecao.PIZZA_ADICIONAIS
                    ' And evaluates all three conditions even when the first one is false.
                    If grdViewPizzaAdicionais.RowCount > 0 And IsNumeric(txtCodigo.Text) And txtDescricao.Text <> "" Then
                        Dim row As DataRow = grdViewPizzaAdicionais.GetFocusedDataRow
                        If Not IsNothing(row) Then
                            ' DefaultButton2 makes "No" the default button, so pressing Enter
                            ' dismisses the prompt without deleting.
                            If MsgBox("Você confirma a exclusão?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                                If IsNothing(Produto) Then Produto = New cls_produto_venda
                                Produto.IdLojaCadastro = Idloja
                                Produto.CodigoProduto = txtCodigo.Text
                                ' The subgroup comes from the grid row, not the combo box, so the
                                ' deleted link is the one highlighted in the grid.
                                Produto.SubGrupo = row("subgrupo").ToString
                                Produto.ExcluiPizzaAdicional()
                                CarregaListagemPizzaMontagem()
                            End If
                        End If
                    End If
                Case SetorPizzaSelecao.PIZZA_BORDAS
                    If grdViewPizzaBorda.RowCount > 0 And IsNumeric(txtCodigo.Text) And txtDescricao.Text <> "" Then
                        Dim row As DataRow = grdViewPizzaBorda.GetFocusedDataRow
                        If Not IsNothing(row) Then
                            If MsgBox("Você confirma a exclusão?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                                If IsNothing(Produto) Then Produto = New cls_produto_venda
                                Produto.IdLojaCadastro = Idloja
                                Produto.CodigoProduto = txtCodigo.Text
                                Produto.SubGrupo = row("subgrupo").ToString
                                Produto.ExcluiPizzaBorda()
                                CarregaListagemPizzaMontagem()
                            End If
                        End If
                    End If
                Case SetorPizzaSelecao.PIZZA_MASSAS
                    If grdViewPizzaMassa.RowCount > 0 And IsNumeric(txtCodigo.Text) And txtDescricao.Text <> "" Then
                        Dim row As DataRow = grdViewPizzaMassa.GetFocusedDataRow
                        If Not IsNothing(row) Then
                            If MsgBox("Você confirma a exclusão?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                                If IsNothing(Produto) Then Produto = New cls_produto_venda
                                Produto.IdLojaCadastro = Idloja
                                Produto.CodigoProduto = txtCodigo.Text
                                Produto.SubGrupo = row("subgrupo").ToString
                                Produto.ExcluiPizzaMassa()
                                CarregaListagemPizzaMontagem()
                            End If
                        End If
                    End If
                Case SetorPizzaSelecao.MONTAGEM_PIZZA
                    If grdViewPizzaMontagem.RowCount > 0 And IsNumeric(txtCodigo.Text) And txtDescricao.Text <> "" Then
                        Dim row As DataRow = grdViewPizzaMontagem.GetFocusedDataRow
                        If Not IsNothing(row) Then
                            If MsgBox("Você confirma a exclusão?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                                If IsNothing(Produto) Then Produto = New cls_produto_venda
                                Produto.IdLojaCadastro = Idloja
                                Produto.CodigoProduto = txtCodigo.Text
                                Produto.SubGrupo = row("subgrupo").ToString
                                Produto.ExcluiPizzaMontagem()
                                CarregaListagemPizzaMontagem()
                            End If
                        End If
                    End If
            End Select

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a size entry that points the current product to another product code entered in the
    ''' e-commerce field. Entry requires a numeric code, a looked-up description in the label, and a
    ''' size title. If the code or label is missing, the method returns silently. Only a missing
    ''' title is reported.
    ''' </summary>
    Sub GravaProdutoTamanho()
        Try
            If IsNumeric(txtCodigoProdutoEcommerce.Text) And lblDescricaoProdutoEcommerce.Text <> "" Then
                ' Focus moves back to the title box so the user can type it straight away.
                If txtTituloTamanhoEcommerce.Text = "" Then
                    MsgBox("Necessário informar a descrição do tamanho,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    txtTituloTamanhoEcommerce.Focus()
                    Exit Sub
                End If
                If IsNothing(Produto) Then Produto = New cls_produto_venda
                Try
                    Produto.IdLojaCadastro = Idloja
                    ' Two codes are set here. CodigoProduto is the product being edited, taken
                    ' from txtCodigo. CodigoProdutoTamanho is the size product. For example,
                    ' editing product 120 with "45" in the e-commerce field and the title "Grande"
                    ' records size product 45.0 under product 120.
                    Produto.CodigoProduto = txtCodigo.Text
                    Produto.CodigoProdutoTamanho = CDbl(txtCodigoProdutoEcommerce.Text)
                    Produto.TituloTamanho = txtTituloTamanhoEcommerce.Text
                    Produto.GravaProdutoTamanho()
                    CarregaListagemTamanhosProduto()
                    ' The three inputs are cleared only after a successful save and reload, so a
                    ' failed save leaves them in place for correction.
                    txtCodigoProdutoEcommerce.Text = ""
                    lblDescricaoProdutoEcommerce.Text = ""
                    txtTituloTamanhoEcommerce.Text = ""
                    txtCodigoProdutoEcommerce.Focus()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the sizes grid for the product in txtCodigo. If that text is not numeric, the grid
    ''' is left unchanged and keeps whatever it showed before.
    ''' </summary>
    Sub CarregaListagemTamanhosProduto()
        Try
            Try
                If IsNothing(Produto) Then Produto = New cls_produto_venda
                If IsNumeric(txtCodigo.Text) Then
                    Produto.IdLojaCadastro = Idloja
                    Produto.CodigoProduto = txtCodigo.Text

                    grdControlTamanhos.DataSource = Produto.CarregaListagemTamanho
                    grdViewTamanhos.BestFitColumns()
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the size entry in the focused row after confirmation. "No" is the default answer.
    ''' Unlike the pizza deletions, only the row's "id" column is passed. The store id and product
    ''' code on Produto are not set here.
    ''' </summary>
    Sub ExcluiTamanhoProduto()
        Try
            If grdViewTamanhos.RowCount > 0 Then
                Dim row As DataRow = grdViewTamanhos.GetFocusedDataRow
                If Not IsNothing(row) Then
                    Try
                        If MsgBox("Você confirma a exclusão?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                            If IsNothing(Produto) Then Produto = New cls_produto_venda
                            ' The id travels through text before CDbl converts it. A null or
                            ' non-numeric id throws, and the inner handler shows that as a
                            ' message.
                            Produto.ExcluiTamanhoProduto(CDbl(row("id").ToString))
                            ' The reload uses txtCodigo, so the grid refreshes for the product
                            ' currently on screen.
                            CarregaListagemTamanhosProduto()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                End If
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the shared search settings for a product lookup: the caller is the size
    ''' registration form, and the search shows sale prices but hides stock and purchase price. It
    ''' then opens the general search dialog modally. These settings are written to
    ''' ConfiguracaoSistema before ShowDialog, so they are in place while the dialog runs.
    ''' </summary>
    Sub AbreConsultaTamanho()
        Try
            ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.CADASTRO_PRODUTO_TAMANHO
            ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.CADASTRO_PRODUTO

            ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirEstoque = False
            ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirPrecoCompra = False
            ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirPrecoVenda = True

            frm_procura_geral_novo.ShowDialog()
            ' Control returns here only after the modal dialog closes, and focus then goes back to
            ' the e-commerce code box.
            txtCodigoProdutoEcommerce.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the e-commerce extras form modally. This method gets its result only from that form.
    ''' </summary>
    Sub ProdutoAdicionaisEcommerce()
        Try
            frm_produto_ecommerce_adicionais.ShowDialog()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' When the license flag moduloNFePuro is True, hides ten tab pages. This method never sets
    ''' PageVisible back to True, so when the flag is False the pages keep their current visibility.
    ''' </summary>
    Sub OcultaCamposLicenca()
        Try
            If ConfiguracaoSistema.DadosLicenca.moduloNFePuro = True Then
                xtpMontagem.PageVisible = False
                xtpEspeciais.PageVisible = False
                xtpCombo.PageVisible = False
                Aba_Montado.PageVisible = False
                Aba_Descricao.PageVisible = False
                xtpVinculacaoTabelaPreco.PageVisible = False
                Aba_Gw.PageVisible = False
                xtpBalanca.PageVisible = False
                Aba_Markup.PageVisible = False
                xtpCentroCusto.PageVisible = False
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the markup grid only when it has rows. The print options and appearance are set on
    ''' the view first, so the printout uses them. The title is "Markup: " followed by the product
    ''' description.
    ''' </summary>
    Sub ImprimirMarkup()
        Try
            If grdViewMarkup.RowCount > 0 Then
                ' Groups are printed collapsed, detail rows are included, and print styles are
                ' applied.
                grdViewMarkup.OptionsPrint.ExpandAllGroups = False
                grdViewMarkup.OptionsPrint.PrintDetails = True
                grdViewMarkup.OptionsPrint.UsePrintStyles = True
                grdViewMarkup.AppearancePrint.GroupFooter.BackColor = Color.White
                ' A new Font is created from the existing footer font with only the style changed,
                ' so the face and size stay the same while the text becomes bold.
                grdViewMarkup.AppearancePrint.GroupFooter.Font = New Font(grdViewMarkup.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                grdViewMarkup.AppearancePrint.FooterPanel.Font = New Font(grdViewMarkup.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                grdViewMarkup.AppearancePrint.FooterPanel.BackColor = Color.White
                FormataImpressaoRelatorio(grdControlMarkup, "Markup: " & txtDescricao.Text, "", False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused supplier row into the four editing boxes so the row can be edited. The
    ''' column names must match the data source exactly, including the accent and spaces in "Razão
    ''' Social" and "Código Referência". A missing column throws, and the outer handler logs it.
    ''' </summary>
    Private Sub CarregaDadosCamposReferenciaFornecedor()
        Try

            If grdViewFornecedor.RowCount > 0 Then
                Dim linha As DataRow = grdViewFornecedor.GetFocusedDataRow
                If Not IsNothing(linha) Then
                    txtCnpjFornecedor.Text = linha("Cnpj").ToString
                    txtRazaoSocial.Text = linha("Razão Social").ToString
                    txtFatorFornecedor.Text = linha("Fator").ToString
                    txtCodigoReferenciaFornecedor.Text = linha("Código Referência").ToString
                End If
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the four supplier reference boxes and puts the cursor in the CNPJ box, ready for a
    ''' new entry.
    ''' </summary>
    Private Sub LimpaCamposReferenciaFornecedor()
        Try
            txtCnpjFornecedor.Text = ""
            txtRazaoSocial.Text = ""
            txtFatorFornecedor.Text = ""
            txtCodigoReferenciaFornecedor.Text = ""
            txtCnpjFornecedor.Focus()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
