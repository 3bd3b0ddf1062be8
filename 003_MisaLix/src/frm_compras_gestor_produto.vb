''' <summary>
''' Edits the entry data of one product line from a purchase invoice: group, subgroup, purchase and
''' sale units, conversion factor and four cost-center plan fields. On load it reads the focused
''' rows of the invoice grid and the product grid on frm_compras_gestor, fills the controls and
''' keeps the factor as loaded. Saving checks the fields in a fixed order, copies them into
''' NotaFiscal.ProdutoNfe and calls AlteraDadosProdutoNFe, passing True only when the factor changed
''' and the user confirms. F2 on the group field or the first plan field opens selection dialogs;
''' shared variables are set before each dialog is shown and cleared after it returns.
''' </summary>
Public Class frm_compras_gestor_produto
    Dim cadastroUnidade As New cls_cadunidade
    ''' <summary>
    ''' Holds the keys set in CarregaDados (store, control number, internal product code, emission
    ''' date) that GravarDados relies on, so saving depends on a successful load.
    ''' </summary>
    Dim NotaFiscal As New cls_entrada_nota
    ''' <summary>
    ''' Raw text of the factor read from the grid row, compared on save to detect a changed factor.
    ''' </summary>
    Dim FatorAnterior As String

    ''' <summary>
    ''' Checks run in order and stop at the first failure with a message and focus on the field at
    ''' fault; a missing product closes the form, because there is nothing to save.
    ''' </summary>
    Private Sub GravarDados()
        Try


            ' Only CarregaDados fills lblCodigo, so a non-numeric code means no product row was
            ' loaded.
            If IsNumeric(lblCodigo.Text) = False Then
                MsgBox("Produto não foi selecionado,operação cancelada!", MsgBoxStyle.Critical, "Gw")

                VoltaTela()
                Exit Sub
            End If

            If lblDescricao.Text = "" Then
                MsgBox("Produto não foi selecionado,operação cancelada!", MsgBoxStyle.Critical, "Gw")

                VoltaTela()
                Exit Sub
            End If

            If txtGrupo.Text = "" Or txtSubGrupo.Text = "" Then
                MsgBox("Necessário selecionar o Grupo e SubGrupo!", MsgBoxStyle.Critical, "Gw")
                txtGrupo.Focus()
                Exit Sub
            End If

            If cmbUndCompra.Text = "" Then
                MsgBox("Necessário selecionar a unidade de compra,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                cmbUndCompra.Focus()
                Exit Sub
            End If

            If cmbUndVenda.Text = "" Then
                MsgBox("Necessário selecionar a unidade de venda,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                cmbUndVenda.Focus()
                Exit Sub
            End If

            ' IsNumeric runs first so that the CDbl conversions below cannot throw on text.
            If IsNumeric(txtFator.Text) = False Then
                MsgBox("Necessário informar o fator do produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtFator.Focus()
                Exit Sub
            End If

            If CDbl(txtFator.Text) <= 0 Then
                MsgBox("Necessário informar o fator do produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtFator.Focus()
                Exit Sub
            End If

            ' A factor other than 1 needs different units and a factor of exactly 1 needs equal
            ' units, so factor 12 with "CX" for both is rejected, and factor 1 with "CX" and "UN"
            ' is rejected too.
            If CDbl(txtFator.Text) <> "1" Then
                If cmbUndCompra.Text = cmbUndVenda.Text Then
                    MsgBox("As unidades de compra e venda não são permitidas iguais,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    cmbUndCompra.Focus()
                    Exit Sub
                End If
            End If

            If CDbl(txtFator.Text) = "1" Then
                If cmbUndCompra.Text <> cmbUndVenda.Text Then
                    MsgBox("As unidades de compra e venda não podem ser diferentes,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    cmbUndCompra.Focus()
                    Exit Sub
                End If
            End If


            If txtPlano1.Text = "" Or txtPlano2.Text = "" Then
                MsgBox("Necessário selecionar o centro de custo deste produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtPlano1.Focus()
                Exit Sub
            End If

            ' The product fields are written only after every check has passed, so a cancelled
            ' save leaves ProdutoNfe as it was loaded.
            NotaFiscal.ProdutoNfe.Grupo = txtGrupo.Text
            NotaFiscal.ProdutoNfe.SubGrupo = txtSubGrupo.Text

            NotaFiscal.ProdutoNfe.uCom = cmbUndCompra.Text
            NotaFiscal.ProdutoNfe.UnidadeVenda = cmbUndVenda.Text
            NotaFiscal.ProdutoNfe.FatorProduto = txtFator.Text

            NotaFiscal.ProdutoNfe.Plano1 = txtPlano1.Text
            NotaFiscal.ProdutoNfe.Plano2 = txtPlano2.Text
            NotaFiscal.ProdutoNfe.Plano3 = txtPlano3.Text
            NotaFiscal.ProdutoNfe.Plano4 = txtPlano4.Text

            ' FatorAnterior holds the factor as loaded, and both sides go through CDbl, so "1" and
            ' "1.00" count as the same factor. An empty or non-numeric loaded factor counts as a
            ' changed factor.
            If IsNumeric(FatorAnterior) = False OrElse CDbl(FatorAnterior) <> CDbl(txtFator.Text) Then

                ' DefaultButton2 makes No the default, so pressing Enter cancels; answering No
                ' exits without saving and leaves the form open for editing.
                If MsgBox("O fator de compra foi alterado você deseja realmente efetuar esta operação?" + vbCrLf + "Lembrando: O sistema irá efetuar uma saída e logo depois uma entrada deste produto.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    ' True is passed only on this confirmed changed-factor path; the warning says
                    ' the system will record an exit and then an entry of the product.
                    NotaFiscal.AlteraDadosProdutoNFe(True)
                End If


                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                VoltaTela()

            Else
                ' An unchanged factor saves with False and needs no confirmation.
                NotaFiscal.AlteraDadosProdutoNFe(False)

                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                VoltaTela()
            End If


        Catch ex As Exception
            ' Any exception is logged through GravaErroGeral and the form stays open.
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The unit combos are filled before their Text is assigned from the grid row.
    ''' </summary>
    Private Sub CarregaDados()
        Try
            'Carregando as unidades no combo
            cadastroUnidade.idLojaCadastro = Idloja
            cadastroUnidade.CarregaUnidadeCombo(cmbUndCompra)
            cadastroUnidade.CarregaUnidadeCombo(cmbUndVenda)

            ' Reads the focused rows of the invoice and product grids on the calling form; if
            ' either row is missing, the form shows a message and closes.
            Dim DadosPai As Data.DataRow = frm_compras_gestor.grdViewNfe.GetFocusedDataRow
            Dim DadosFilho As Data.DataRow = frm_compras_gestor.grdViewProdutos.GetFocusedDataRow


            If IsNothing(DadosPai) = False And IsNothing(DadosFilho) = False Then
                ' These values identify the invoice line that AlteraDadosProdutoNFe later updates.
                NotaFiscal.IdLojaCadastro = Idloja
                NotaFiscal.NumeroControle = DadosPai("Nº Ctrl").ToString
                NotaFiscal.ProdutoNfe.CodigoProdutoInterno = DadosFilho("Cód.Int").ToString
                NotaFiscal.IdentificacaoNFe.DataEmissao = DadosPai("Emissão").ToString

                lblCodigo.Text = DadosFilho("Cód.Int").ToString
                lblDescricao.Text = DadosFilho("Descrição").ToString

                txtGrupo.Text = DadosFilho("Grupo").ToString
                txtSubGrupo.Text = DadosFilho("SubGrupo").ToString

                cmbUndCompra.Text = DadosFilho("Und.Compra").ToString
                cmbUndVenda.Text = DadosFilho("Und.Venda").ToString

                txtFator.Text = DadosFilho("Fator").ToString

                ' Kept as the raw string so GravarDados can tell whether the user changed the
                ' factor.
                FatorAnterior = DadosFilho("Fator").ToString

                txtPlano1.Text = DadosFilho("Plano1").ToString
                txtPlano2.Text = DadosFilho("Plano2").ToString
                txtPlano3.Text = DadosFilho("Plano3").ToString
                txtPlano4.Text = DadosFilho("Plano4").ToString

                ' Focus starts on the group field, where F2 opens the group selection.
                txtGrupo.Select()

            Else
                MsgBox("Não foi possível obter os dados do produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                VoltaTela()
            End If

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub VoltaTela()
        Me.Close()
    End Sub

    Private Sub AlteraGrupoSubGrupoProduto()
        Try
            ' Tells the shared selection dialog which screen called it; it is reset once the modal
            ' dialog returns.
            FormularioSolicitadoPadrao = "COMPRAS ENTRADA DE NOTA FISCAL ACERTO"

            frm_selecao_grupo_subgrupo.ShowDialog()

            FormularioSolicitadoPadrao = ""
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub AlteraPlanoConta()
        Try
            'Plano 1
            FormChamadaPlanoConta = "gw_planodespesa"

            ' FormChamadaPlanoConta, set just above and cleared after the modal dialog closes,
            ' selects the plan table; this value identifies the calling screen.
            FormSelecionaPlanoConta = "COMPRAS ENTRADA NOTA FISCAL PRODUTO ACERTO"
            frm_seleciona_plano_conta.ShowDialog()

            FormChamadaPlanoConta = ""
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Escape closes the form, F5 saves and Enter is turned into Tab to move between fields.
    ''' </summary>
    Private Sub frm_compras_gestor_produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If


        If e.KeyCode = Keys.F5 Then
            GravarDados()
        End If


        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_compras_gestor_produto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CarregaDados()
    End Sub

    Private Sub txtGrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGrupo.KeyDown
        If e.KeyCode = Keys.F2 Then
            AlteraGrupoSubGrupoProduto()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the first plan field saves at once, since it is the last field of the flow.
    ''' </summary>
    Private Sub txtPlano1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano1.KeyDown
        If e.KeyCode = Keys.F2 Then
            AlteraPlanoConta()
        End If

        If e.KeyCode = Keys.Enter Then
            GravarDados()
        End If
    End Sub

    ''' <summary>
    ''' Any non-numeric text is cleared, so a bad factor reaches GravarDados as empty and fails its
    ''' IsNumeric check.
    ''' </summary>
    Private Sub txtFator_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFator.EditValueChanged
        If IsNumeric(txtFator.Text) = False Then
            txtFator.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The purchase unit chosen at typing time picks the filter: digits only for units that are not
    ''' fractional, decimal entry for fractional ones; the returned character replaces the one
    ''' typed.
    ''' </summary>
    Private Sub txtFator_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFator.KeyPress
        Try
            If ProdutoEFracionado(cmbUndCompra.Text) = False Then
                e.KeyChar = SomenteNumeros(e)
            Else
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txtFator.Text)
            End If

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub btnGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        GravarDados()
    End Sub

    Private Sub btnVoltar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

End Class
