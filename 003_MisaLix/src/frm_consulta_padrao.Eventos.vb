Partial Public Class frm_consulta_padrao
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frm_consulta_padrao_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Limpar is called before the mode-specific setup, so the Select Case below overrides
            ' whatever it resets rather than the reverse.
            Limpar()

            ' Matching is by exact string, and one branch may cover several modes. A mode not
            ' listed here changes nothing, so the sector combo and the three buttons keep their
            ' state from the designer and Limpar.
            Select Case FormConsultaPadrao
                ' Cash reconciliation offers three sectors, defaults to FORNECEDORES and leaves
                ' the combo enabled so the user can switch. The bulk-marking buttons are disabled.
                Case "FINANCEIRO CONCILIACAO CAIXA"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("FORNECEDORES")
                    cboSetorPesquisa.Properties.Items.Add("CLIENTES")
                    cboSetorPesquisa.Properties.Items.Add("FUNCIONARIOS")
                    cboSetorPesquisa.Text = "FORNECEDORES"
                    cboSetorPesquisa.Enabled = True
                    btnTodos.Enabled = False
                    btnDesmarcar.Enabled = False
                    btnLimpar.Enabled = False
                ' This is the same as the reconciliation setup plus a fourth sector, RECEBIMENTOS,
                ' shared by the financial and budget account-entry modes.
                Case "FINANCEIRO LANCAMENTO DE CONTAS", "ORCAMENTO LANCAMENTO DE CONTAS"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("FORNECEDORES")
                    cboSetorPesquisa.Properties.Items.Add("CLIENTES")
                    cboSetorPesquisa.Properties.Items.Add("FUNCIONARIOS")
                    cboSetorPesquisa.Properties.Items.Add("RECEBIMENTOS")
                    cboSetorPesquisa.Text = "FORNECEDORES"
                    cboSetorPesquisa.Enabled = True
                    btnTodos.Enabled = False
                    btnDesmarcar.Enabled = False
                    btnLimpar.Enabled = False
                ' The mode string itself becomes the single locked sector, so
                ' cboSetorPesquisa.Text ends up equal to FormConsultaPadrao.
                Case "PROCURA DE PRODUTOS TABELA DE PREÇO"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add(FormConsultaPadrao)
                    cboSetorPesquisa.Text = FormConsultaPadrao
                    cboSetorPesquisa.Enabled = False
                    btnTodos.Enabled = False
                    btnDesmarcar.Enabled = False
                    btnLimpar.Enabled = False


                ' Both operator modes are locked to the FUNCIONARIOS sector with no bulk buttons.
                Case "OPERADOR INVENTARIO", "OPERADOR REQUISICAO"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("FUNCIONARIOS")
                    cboSetorPesquisa.Text = "FUNCIONARIOS"
                    cboSetorPesquisa.Enabled = False
                    btnTodos.Enabled = False
                    btnDesmarcar.Enabled = False
                    btnLimpar.Enabled = False
                Case "COMPRAS ENTRADA NOTA PRODUTO"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("COMPRAS ENTRADA NOTA PRODUTO")
                    cboSetorPesquisa.Text = "COMPRAS ENTRADA NOTA PRODUTO"
                    cboSetorPesquisa.Enabled = False
                    btnTodos.Enabled = False
                    btnDesmarcar.Enabled = False
                    btnLimpar.Enabled = False
                Case "PRODUTO INVENTARIO"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("PRODUTOS INVENTARIO")
                    cboSetorPesquisa.Text = "PRODUTOS INVENTARIO"
                    cboSetorPesquisa.Enabled = False
                    btnTodos.Enabled = False
                    btnDesmarcar.Enabled = False
                    btnLimpar.Enabled = False

                ' This mode and PRODUTO COTACAO COMPRAS are the only branches that enable all
                ' three bulk buttons. This mode is also the one special-cased in
                ' cboOpcaoPesquisa_EditValueChanged.
                Case "INVENTARIO MONTA LISTA"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("INVENTARIO MONTA LISTA")
                    cboSetorPesquisa.Text = "INVENTARIO MONTA LISTA"
                    cboSetorPesquisa.Enabled = False
                    btnTodos.Enabled = True
                    btnDesmarcar.Enabled = True
                    btnLimpar.Enabled = True

                ' Both stock modes share the PRODUTO ESTOQUE sector. This branch does not set the
                ' three buttons, so they keep whatever state they had before.
                Case "PRODUTO ESTOQUE", "PRODUTO ESTOQUE INSUMO"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("PRODUTO ESTOQUE")
                    cboSetorPesquisa.Text = "PRODUTO ESTOQUE"
                    cboSetorPesquisa.Enabled = False
                ' Two different modes map to the same locked PRODUTOS sector.
                Case "PRODUTO REQUISICAO", "BILHETERIA COBRANCA"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("PRODUTOS")
                    cboSetorPesquisa.Text = "PRODUTOS"
                    cboSetorPesquisa.Enabled = False
                    btnTodos.Enabled = False
                    btnDesmarcar.Enabled = False
                    btnLimpar.Enabled = False
                Case "PRODUTO PRODUCAO"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("PRODUTOS DE PRODUCAO")
                    cboSetorPesquisa.Text = "PRODUTOS DE PRODUCAO"
                    cboSetorPesquisa.Enabled = False
                    btnTodos.Enabled = False
                    btnDesmarcar.Enabled = False
                    btnLimpar.Enabled = False
                Case "PRODUTO TRANSFERENCIA"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("PRODUTOS TRANSFERENCIA")
                    cboSetorPesquisa.Text = "PRODUTOS TRANSFERENCIA"
                    cboSetorPesquisa.Enabled = False
                    btnTodos.Enabled = False
                    btnDesmarcar.Enabled = False
                    btnLimpar.Enabled = False
                Case "PRODUTO SOLICITACAO TRANSFERENCIA"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("PRODUTO SOLICITACAO TRANSFERENCIA")
                    cboSetorPesquisa.Text = "PRODUTO SOLICITACAO TRANSFERENCIA"
                    cboSetorPesquisa.Enabled = False
                    btnTodos.Enabled = False
                    btnDesmarcar.Enabled = False
                    btnLimpar.Enabled = False

                ' The sector label has accented characters while the mode string has none. Any
                ' code that compares cboSetorPesquisa.Text must use the accented form, and the
                ' same holds for the compras and cotação branches below.
                Case "PRODUTO SOLICITACAO"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("PRODUTOS SOLICITAÇÃO")
                    cboSetorPesquisa.Text = "PRODUTOS SOLICITAÇÃO"
                    cboSetorPesquisa.Enabled = False
                    btnTodos.Enabled = False
                    btnDesmarcar.Enabled = False
                    btnLimpar.Enabled = False
                Case "PRODUTO FICHA KARDEX"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("PRODUTO FICHA KARDEX")
                    cboSetorPesquisa.Text = "PRODUTO FICHA KARDEX"
                    cboSetorPesquisa.Enabled = False
                    btnTodos.Enabled = False
                    btnDesmarcar.Enabled = False
                    btnLimpar.Enabled = False
                Case "PRODUTO SOLICITACAO COMPRAS"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("PRODUTO SOLICITAÇÃO COMPRAS")
                    cboSetorPesquisa.Text = "PRODUTO SOLICITAÇÃO COMPRAS"
                    cboSetorPesquisa.Enabled = False
                    btnTodos.Enabled = False
                    btnDesmarcar.Enabled = False
                    btnLimpar.Enabled = False
                Case "PRODUTO COTACAO COMPRAS"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("PRODUTOS COTAÇÃO")
                    cboSetorPesquisa.Text = "PRODUTOS COTAÇÃO"
                    cboSetorPesquisa.Enabled = False
                    btnTodos.Enabled = True
                    btnDesmarcar.Enabled = True
                    btnLimpar.Enabled = True

                ' All three supplier-related modes lock the sector to FORNECEDORES. In the
                ' financial modes FORNECEDORES is only the default and can be changed.
                Case "FORNECEDOR COTACAO COMPRAS", "CADASTRO DE PRODUTO FORNECEDOR", "COMPRAS ENTRADA NOTA FORNECEDOR"
                    cboSetorPesquisa.Properties.Items.Clear()
                    cboSetorPesquisa.Properties.Items.Add("FORNECEDORES")
                    cboSetorPesquisa.Text = "FORNECEDORES"
                    cboSetorPesquisa.Enabled = False
                    btnTodos.Enabled = False
                    btnDesmarcar.Enabled = False
                    btnLimpar.Enabled = False
            End Select

            ' Combos and grid columns are built only after the sector text has been fixed by the
            ' Select Case above.
            CarregaCombos()

            CriaEstruturaGridConsultaPadrao()

            ' Focus goes to the criterion box so the user can type and press Enter to search
            ' straight away.
            txtCriterioPesquisa.Select()

        Catch ex As Exception
            ' Any failure during setup is logged from Err with no exception object passed. The
            ' form still opens, possibly only partly configured.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' The toolbar handlers only delegate, and each button maps to one routine. Limpar is the same
    ''' routine that runs at load.
    ''' </summary>
    Private Sub btnConfirmar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConfirmar.ItemClick
        Confirmar()
    End Sub

    Private Sub btnTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTodos.ItemClick
        Todos()
    End Sub

    Private Sub btnDesmarcar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDesmarcar.ItemClick
        Desmarcar()
    End Sub

    Private Sub btnLimpar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLimpar.ItemClick
        Limpar()
    End Sub

    Private Sub btnVoltar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    ''' <summary>
    ''' Enter on the grid and a double-click (below) both go to LinhaSelecionada, so keyboard and
    ''' mouse selection follow one path.
    ''' </summary>
    Private Sub grdControlConsultaPadrao_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlConsultaPadrao.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                LinhaSelecionada()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' The search button runs the same load as pressing Enter in the criterion box, using whatever
    ''' text is currently typed.
    ''' </summary>
    Private Sub btnPesquisaSetorOpcaoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisaSetorOpcaoPesquisa.Click
        CarregarGridConsultaPadrao()
    End Sub

    ''' <summary>
    ''' Only Enter starts a search, and other keys are ignored here. A search does not run on each
    ''' keystroke.
    ''' </summary>
    Private Sub txtCriterioPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCriterioPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                CarregarGridConsultaPadrao()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlConsultaPadrao_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlConsultaPadrao.DoubleClick

        Try
            LinhaSelecionada()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub cboOpcaoPesquisa_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOpcaoPesquisa.EditValueChanged
        Try
            Select Case FormConsultaPadrao
                Case "INVENTARIO MONTA LISTA"

                    If cboOpcaoPesquisa.Text = "Todos" Then
                        txtCriterioPesquisa.Text = "TODOS"
                    End If

            End Select

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Clicking the sector combo and changing its selection both run the same three steps. The
    ''' order here is grid structure, then combos, then receipts, which differs from load, where
    ''' combos are built before the grid.
    ''' </summary>
    Private Sub cboSetorPesquisa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSetorPesquisa.Click
        CriaEstruturaGridConsultaPadrao()
        CarregaCombos()
        CarregaRecebimentos()
    End Sub

    ''' <summary>
    ''' This runs the same steps as the Click handler above, so a sector change always rebuilds the
    ''' grid columns before the combos are reloaded.
    ''' </summary>
    Private Sub cboSetorPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSetorPesquisa.SelectedIndexChanged
        CriaEstruturaGridConsultaPadrao()
        CarregaCombos()
        CarregaRecebimentos()
    End Sub

    ''' <summary>
    ''' Search-all empties the criterion, loads the grid, then puts the typed text back. For
    ''' example, with "ABC" typed the box becomes "", the grid loads with no criterion, and the box
    ''' shows "ABC" again. Unlike the other handlers, this one passes the exception object to
    ''' GravaErroGeral.
    ''' </summary>
    Private Sub btnPesquisaTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPesquisaTodos.ItemClick

        Try
            Dim _valor As String = txtCriterioPesquisa.Text
            txtCriterioPesquisa.Text = ""
            CarregarGridConsultaPadrao()
            txtCriterioPesquisa.Text = IIf(_valor = "", "", _valor)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


End Class
