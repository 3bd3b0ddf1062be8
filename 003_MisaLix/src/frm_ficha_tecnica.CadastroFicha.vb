Partial Public Class frm_ficha_tecnica
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The store whose sheet is copied when the sheet is saved into other stores.
    ''' </summary>
    Private lojaOrigemFicha As String

#Region "Rotinas - Ficha"

    Private Sub LimparCampos()
        txtCodigoProdutoFicha.Text = ""
        LimparCamposFicha()
        LimparCamposInsumo()
        txtCodigoProdutoFicha.Enabled = True
    End Sub

    Private Sub LimparCamposFicha()
        txtDescricaoFicha.Text = ""
        txtGrupoFicha.Text = ""
        txtSubGrupoFicha.Text = ""
        txtUnidadeVendaFicha.Text = ""
        txtPrecoVendaFicha.Text = ""
        txtRendimentoReceita.Text = ""
        txtPrecoCusto.Text = ""
        txtPrecoVenda.Text = ""
        txtValorLiquido.Text = ""
    End Sub

    Private Sub LimparCamposInsumo()
        txtCodigoProdutoInsumo.Text = ""
        txtDescricaoInsumo.Text = ""
        txtGrupoInsumo.Text = ""
        txtSubGrupoInsumo.Text = ""
        txtUnidadeCompraInsumo.Text = ""
        txtPrecoCompraInsumo.Text = ""
        txtFatorInsumo.Text = ""
        txtValorUnitarioInsumo.Text = ""
        txtUnidadeVendaInsumo.Text = ""
        txtQtdInsumo.Text = ""
        txtRendimentoBruto.Text = ""
        txtValorPerca.Text = ""
        txtRendimentoLiquido.Text = ""
        rdGroupOpcaoPerca.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Shows the product the sheet is for, with its yield and inputs when it already has a sheet.
    ''' </summary>
    Private Sub PesquisaProdutoFicha()
        Try
            LimparCamposFicha()
            grdControlInsumoProdutoFichaTecnica.DataSource = Nothing
            If IsNumeric(txtCodigoProdutoFicha.Text) = False Then Exit Sub
            cadastroFichaTecnica.idLojaCadastro = Idloja
            If cadastroFichaTecnica.VerificaProdutoFichaTecnicaExiste(CDbl(txtCodigoProdutoFicha.Text)) = False Then Exit Sub
            cadastroFichaTecnica.Codigoprodutomaster = CDbl(txtCodigoProdutoFicha.Text)
            cadastroFichaTecnica.CarregaInformacoesFichaTecnica()
            txtDescricaoFicha.Text = cadastroFichaTecnica.Descricaoprodutomaster
            txtGrupoFicha.Text = cadastroFichaTecnica.Grupomaster
            txtSubGrupoFicha.Text = cadastroFichaTecnica.Subgrupomaster
            txtUnidadeVendaFicha.Text = cadastroFichaTecnica.Undmaster
            txtPrecoVendaFicha.Text = FormataMoedaBrasil2CasasDecimais(cadastroFichaTecnica.PrecoVendaMaster)
            txtRendimentoReceita.Text = cadastroFichaTecnica.RendimentoReceita
            CarregaInsumosFicha()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' The sheet's inputs, with the sheet's cost (sum of the inputs' gross cost), sale price and margin.
    ''' </summary>
    Private Sub CarregaInsumosFicha()
        Try
            cadastroFichaTecnica.idLojaCadastro = Idloja
            cadastroFichaTecnica.Codigoprodutomaster = CDbl(txtCodigoProdutoFicha.Text)
            Dim insumos As DataTable = cadastroFichaTecnica.CarregaInformacoesListaInsumoProdutoFichaTecnica()
            grdControlInsumoProdutoFichaTecnica.DataSource = insumos
            Dim custo As Decimal = 0
            For Each dr As DataRow In insumos.Rows
                custo += CDec(dr("Custo Bruto"))
            Next
            Dim venda As Decimal = IIf(IsNumeric(txtPrecoVendaFicha.Text), txtPrecoVendaFicha.Text, 0)
            txtPrecoCusto.Text = FormataMoedaBrasil2CasasDecimais(custo)
            txtPrecoVenda.Text = FormataMoedaBrasil2CasasDecimais(venda)
            txtValorLiquido.Text = FormataMoedaBrasil2CasasDecimais(venda - custo)
            txtCodigoProdutoFicha.Enabled = insumos.Rows.Count = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the input product with its unit cost, and the yields the sheet already holds for it.
    ''' </summary>
    Private Sub PesquisaProdutoInsumo()
        Try
            If IsNumeric(txtCodigoProdutoInsumo.Text) = False Then
                txtDescricaoInsumo.Text = ""
                Exit Sub
            End If
            cadastroProduto.IdLojaCadastro = Idloja
            Dim table As DataTable = cadastroProduto.PesquisaProduto(CDbl(txtCodigoProdutoInsumo.Text), True)
            If table.Rows.Count = 0 Then
                txtDescricaoInsumo.Text = ""
                Exit Sub
            End If
            txtDescricaoInsumo.Text = table.Rows(0)("descricao")
            txtGrupoInsumo.Text = table.Rows(0)("grupo")
            txtSubGrupoInsumo.Text = table.Rows(0)("subgrupo")
            txtUnidadeCompraInsumo.Text = table.Rows(0)("und_compra")
            txtUnidadeVendaInsumo.Text = table.Rows(0)("und_venda")
            txtFatorInsumo.Text = table.Rows(0)("fator_conversao")
            txtPrecoCompraInsumo.Text = FormataMoedaBrasil2CasasDecimais(table.Rows(0)("preco_compra"))
            txtValorUnitarioInsumo.Text = cadastroFichaTecnica.CalculaValorUnitario(table.Rows(0)("preco_compra"), IIf(CDbl(table.Rows(0)("fator_conversao")) > 0, table.Rows(0)("fator_conversao"), 1))
            ProdutoFracionado = ProdutoEFracionado(txtUnidadeVendaInsumo.Text)
            If IsNumeric(txtCodigoProdutoFicha.Text) Then
                cadastroFichaTecnica.idLojaCadastro = Idloja
                Dim rendimentos As DataTable = cadastroFichaTecnica.PesquisaRendimentosInsumos(CDbl(txtCodigoProdutoFicha.Text), CDbl(txtCodigoProdutoInsumo.Text))
                If Not IsNothing(rendimentos) AndAlso rendimentos.Rows.Count > 0 Then
                    txtRendimentoBruto.Text = rendimentos.Rows(0)("rendimento_bruto")
                    rdGroupOpcaoPerca.SelectedIndex = rendimentos.Rows(0)("opcao_perda")
                    txtValorPerca.Text = rendimentos.Rows(0)("valor_perda")
                    txtRendimentoLiquido.Text = rendimentos.Rows(0)("rendimento_liquido")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Net quantity of the input: the gross quantity less the loss, in percent or in quantity.
    ''' </summary>
    Private Sub CalculaRendimentoLiquido()
        Try
            Dim bruto As Double = IIf(IsNumeric(txtRendimentoBruto.Text), txtRendimentoBruto.Text, 0)
            Dim perda As Double = IIf(IsNumeric(txtValorPerca.Text), txtValorPerca.Text, 0)
            txtRendimentoLiquido.Text = cadastroFichaTecnica.CalculaRendimentoLiquido(Val(txtCodigoProdutoFicha.Text), bruto, perda, IIf(rdGroupOpcaoPerca.SelectedIndex = 1, 1, 0))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Adds the input in the fields to the sheet (or changes its quantities).
    ''' </summary>
    Private Sub GravaInsumo()
        Try
            Dim mensagem As String = ""
            If IsNumeric(txtCodigoProdutoFicha.Text) = False Or txtDescricaoFicha.Text = "" Then
                mensagem = "Informe o produto da ficha técnica. Operação cancelada."
            ElseIf IsNumeric(txtCodigoProdutoInsumo.Text) = False Or txtDescricaoInsumo.Text = "" Then
                mensagem = "Informe o insumo. Operação cancelada."
            ElseIf txtCodigoProdutoInsumo.Text = txtCodigoProdutoFicha.Text Then
                mensagem = "O insumo não pode ser o próprio produto da ficha. Operação cancelada."
            ElseIf Val(Replace(txtRendimentoBruto.Text, ",", ".")) <= 0 Then
                mensagem = "Informe a quantidade bruta do insumo. Operação cancelada."
            End If
            If mensagem <> "" Then
                MsgBox(mensagem, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            CalculaRendimentoLiquido()
            Dim unitario As Double = IIf(IsNumeric(txtValorUnitarioInsumo.Text), txtValorUnitarioInsumo.Text, 0)
            With cadastroFichaTecnica
                .idLojaCadastro = Idloja
                .Codigoprodutomaster = CDbl(txtCodigoProdutoFicha.Text)
                .Descricaoprodutomaster = txtDescricaoFicha.Text
                .Grupomaster = txtGrupoFicha.Text
                .Subgrupomaster = txtSubGrupoFicha.Text
                .Undmaster = txtUnidadeVendaFicha.Text
                .Codigoinsumo = CDbl(txtCodigoProdutoInsumo.Text)
                .Descricaoinsumo = txtDescricaoInsumo.Text
                .Grupoinsumo = txtGrupoInsumo.Text
                .Subgrupoinsumo = txtSubGrupoInsumo.Text
                .UndinsumoCompra = txtUnidadeCompraInsumo.Text
                .Undvendainsumo = txtUnidadeVendaInsumo.Text
                .Precocompr = IIf(IsNumeric(txtPrecoCompraInsumo.Text), txtPrecoCompraInsumo.Text, 0)
                .Fator = IIf(IsNumeric(txtFatorInsumo.Text), txtFatorInsumo.Text, 1)
                .Qtd = IIf(IsNumeric(txtQtdInsumo.Text), txtQtdInsumo.Text, txtRendimentoBruto.Text)
                .RendimentoBruto = txtRendimentoBruto.Text
                .OpcaoPerda = IIf(rdGroupOpcaoPerca.SelectedIndex = 1, 1, 0)
                .ValorPerda = IIf(IsNumeric(txtValorPerca.Text), txtValorPerca.Text, 0)
                .RendimentoLiquido = IIf(IsNumeric(txtRendimentoLiquido.Text), txtRendimentoLiquido.Text, 0)
                .RendimentoReceita = IIf(IsNumeric(txtRendimentoReceita.Text) AndAlso CDbl(txtRendimentoReceita.Text) > 0, txtRendimentoReceita.Text, 1)
                .Valorcusto = unitario
                .Valorbruto = .CalculaCustoBruto(unitario, .RendimentoBruto)
                .Gravar()
            End With
            LimparCamposInsumo()
            CarregaInsumosFicha()
            txtCodigoProdutoInsumo.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the sheet: its yield per recipe, and the product's purchase price becomes the sheet's
    ''' cost. With gravaMultiEmpresa (store selection), the sheet of the store it came from is copied
    ''' into the store in Idloja instead.
    ''' </summary>
    Public Sub Gravar(Optional ByVal gravaMultiEmpresa As Boolean = False)
        Try
            If IsNumeric(txtCodigoProdutoFicha.Text) = False Or grdViewInsumoProdutoFichaTecnica.RowCount <= 0 Then
                If Not gravaMultiEmpresa Then MsgBox("Informe o produto e os insumos da ficha técnica. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If gravaMultiEmpresa Then
                ConsultaMysqlParametros("update gw_estoque_fichatecnica set excluido=1 where excluido=0 and idloja=@p0 and codigo_produtomaster=@p1", Idloja, txtCodigoProdutoFicha.Text)
                ConsultaMysqlParametros("insert into gw_estoque_fichatecnica (idloja, numero_caixa, codigo_operador, nome_operador, datahora, codigo_produtomaster, descricao_produtomaster, grupo_master, subgrupo_master, und_master, " &
                                        "codigo_insumo, descricao_insumo, grupo_insumo, subgrupo_insumo, und_insumo, preco_compra, qtd, valor_custo, valor_bruto, fator, und_vendainsumo, rendimento_bruto, opcao_perda, valor_perda, rendimento_liquido, rendimento_receita) " &
                                        "select @p0, numero_caixa, @p3, @p4, now(), codigo_produtomaster, descricao_produtomaster, grupo_master, subgrupo_master, und_master, codigo_insumo, descricao_insumo, grupo_insumo, subgrupo_insumo, und_insumo, " &
                                        "preco_compra, qtd, valor_custo, valor_bruto, fator, und_vendainsumo, rendimento_bruto, opcao_perda, valor_perda, rendimento_liquido, rendimento_receita " &
                                        "from gw_estoque_fichatecnica where excluido=0 and idloja=@p2 and codigo_produtomaster=@p1", Idloja, txtCodigoProdutoFicha.Text, lojaOrigemFicha, CodigoUsuarioAbertura, NomeUsuarioAbertura)
                Exit Sub
            End If
            With cadastroFichaTecnica
                .idLojaCadastro = Idloja
                .Codigoprodutomaster = CDbl(txtCodigoProdutoFicha.Text)
                .RendimentoReceita = IIf(IsNumeric(txtRendimentoReceita.Text) AndAlso CDbl(txtRendimentoReceita.Text) > 0, txtRendimentoReceita.Text, 1)
                .VerificaAlteracaoRendimentoReceita()
                .AlteraValorCompraProdutoPrincipal()
            End With
            MsgBox("Ficha técnica gravada com sucesso.", MsgBoxStyle.Information, "Gw")
            Novo()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub GravaFichaMultiEmpresa()
        If IsNumeric(txtCodigoProdutoFicha.Text) = False Or grdViewInsumoProdutoFichaTecnica.RowCount <= 0 Then
            MsgBox("Carregue a ficha técnica a ser gravada nas outras empresas. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        lojaOrigemFicha = Idloja
        FormChamaEmpresa = Me.Name
        frm_selecao_empresas.ShowDialog()
    End Sub

    ''' <summary>
    ''' Deletes the sheet in the fields, or on the list tab the sheet focused there.
    ''' </summary>
    Private Sub Excluir()
        Try
            Dim codigo As String = txtCodigoProdutoFicha.Text
            If TabControlFichaTecnica.SelectedTabPage Is abaProdutosInsumos Then
                Dim dr As DataRow = grdViewProdutoFichaTecnica.GetFocusedDataRow
                codigo = If(IsNothing(dr), "", dr("Código").ToString)
            End If
            If IsNumeric(codigo) = False Then
                MsgBox("Selecione uma ficha técnica. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Deseja realmente excluir a ficha técnica do produto " & codigo & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            cadastroFichaTecnica.idLojaCadastro = Idloja
            cadastroFichaTecnica.Excluir(CDbl(codigo))
            Novo()
            CarregaListaFichas()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ExcluirInsumo()
        Try
            Dim dr As DataRow = grdViewInsumoProdutoFichaTecnica.GetFocusedDataRow
            If IsNothing(dr) Or IsNumeric(txtCodigoProdutoFicha.Text) = False Then Exit Sub
            If MsgBox("Deseja realmente excluir o insumo " & dr("Descrição").ToString & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            cadastroFichaTecnica.idLojaCadastro = Idloja
            cadastroFichaTecnica.ExcluirInsumo(CDbl(txtCodigoProdutoFicha.Text), CDbl(dr("Código")))
            CarregaInsumosFicha()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaLinhaInsumo()
        Dim dr As DataRow = grdViewInsumoProdutoFichaTecnica.GetFocusedDataRow
        If IsNothing(dr) Then Exit Sub
        txtCodigoProdutoInsumo.Text = dr("Código").ToString
    End Sub

    Private Sub CarregaListaFichas()
        Try
            cadastroFichaTecnica.idLojaCadastro = Idloja
            grdControlProdutoFichaTecnica.DataSource = cadastroFichaTecnica.CarregaInformacoesListaFichaTecnica(utilitarios)
            CarregaInsumosListaFicha()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaInsumosListaFicha()
        Try
            grdControlInsumos.DataSource = Nothing
            Dim dr As DataRow = grdViewProdutoFichaTecnica.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            cadastroFichaTecnica.idLojaCadastro = Idloja
            cadastroFichaTecnica.Codigoprodutomaster = CDbl(dr("Código"))
            grdControlInsumos.DataSource = cadastroFichaTecnica.CarregaInformacoesListaInsumos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the sheet focused in the list on the first tab.
    ''' </summary>
    Private Sub CarregaFichaSelecionada()
        Dim dr As DataRow = grdViewProdutoFichaTecnica.GetFocusedDataRow
        If IsNothing(dr) Then Exit Sub
        Novo()
        txtCodigoProdutoFicha.Text = dr("Código").ToString
    End Sub

    Private Sub Imprimir()
        Try
            cadastroFichaTecnica.idLojaCadastro = Idloja
            cadastroFichaTecnica.RelatorioFichaTecnica(utilitarios)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub SomenteValor(ByVal editor As DevExpress.XtraEditors.TextEdit, ByVal e As KeyPressEventArgs)
        e.KeyChar = ValidaValorMonetarioDigitacao(e, editor.Text)
    End Sub

#End Region

#Region "Eventos"

    Private Sub frm_ficha_tecnica_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblEmpresa.Caption = NomeFantasia
        Novo()
    End Sub

    Private Sub frm_ficha_tecnica_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then Exit Sub
        Select Case e.KeyCode
            Case Keys.F3 : Novo()
            Case Keys.F5 : Gravar(False)
            Case Keys.F7 : Imprimir()
            Case Keys.F8 : Excluir()
            Case Keys.Escape : Me.Close()
        End Select
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar(False)
    End Sub

    Private Sub btnGravaFichaMultiEmpresa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravaFichaMultiEmpresa.ItemClick
        GravaFichaMultiEmpresa()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub

    Private Sub btnGravarProdutoFichaTecnica_Click(sender As Object, e As EventArgs)
        GravaInsumo()
    End Sub

    Private Sub TabControlFichaTecnica_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles TabControlFichaTecnica.SelectedPageChanged
        If e.Page Is abaProdutosInsumos Then CarregaListaFichas()
    End Sub

    Private Sub txtCodigoProdutoFicha_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProdutoFicha.EditValueChanged
        PesquisaProdutoFicha()
    End Sub

    Private Sub txtCodigoProdutoFicha_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProdutoFicha.KeyDown
        If e.KeyCode = Keys.F2 Then
            FormConsultaPadrao = "PRODUTO ESTOQUE"
            frm_consulta_padrao.ShowDialog()
        End If
        If e.KeyCode = Keys.Enter Then txtRendimentoReceita.Focus()
    End Sub

    Private Sub txtCodigoProdutoFicha_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProdutoFicha.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoProdutoFicha_LostFocus(sender As Object, e As EventArgs) Handles txtCodigoProdutoFicha.LostFocus
        If IsNumeric(txtCodigoProdutoFicha.Text) And txtDescricaoFicha.Text = "" Then PesquisaProdutoFicha()
    End Sub

    Private Sub txtCodigoProdutoInsumo_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProdutoInsumo.EditValueChanged
        PesquisaProdutoInsumo()
    End Sub

    Private Sub txtCodigoProdutoInsumo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProdutoInsumo.KeyDown
        If e.KeyCode = Keys.F2 Then
            FormConsultaPadrao = "PRODUTO ESTOQUE INSUMO"
            frm_consulta_padrao.ShowDialog()
        End If
        If e.KeyCode = Keys.Enter Then txtQtdInsumo.Focus()
    End Sub

    Private Sub txtCodigoProdutoInsumo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProdutoInsumo.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoProdutoInsumo_LostFocus(sender As Object, e As EventArgs) Handles txtCodigoProdutoInsumo.LostFocus
        If IsNumeric(txtCodigoProdutoInsumo.Text) And txtDescricaoInsumo.Text = "" Then PesquisaProdutoInsumo()
    End Sub

    Private Sub txtQtdInsumo_GotFocus(sender As Object, e As EventArgs) Handles txtQtdInsumo.GotFocus
        txtQtdInsumo.SelectAll()
    End Sub

    Private Sub txtQtdInsumo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQtdInsumo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtRendimentoBruto.Text = "" Then txtRendimentoBruto.Text = txtQtdInsumo.Text
            txtRendimentoBruto.Focus()
        End If
    End Sub

    Private Sub txtQtdInsumo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtdInsumo.KeyPress
        If ProdutoFracionado Then SomenteValor(txtQtdInsumo, e) Else e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtRendimentoBruto_EditValueChanged(sender As Object, e As EventArgs) Handles txtRendimentoBruto.EditValueChanged
        CalculaRendimentoLiquido()
    End Sub

    Private Sub txtRendimentoBruto_GotFocus(sender As Object, e As EventArgs) Handles txtRendimentoBruto.GotFocus
        txtRendimentoBruto.SelectAll()
    End Sub

    Private Sub txtRendimentoBruto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRendimentoBruto.KeyPress
        SomenteValor(txtRendimentoBruto, e)
    End Sub

    Private Sub txtValorPerca_EditValueChanged(sender As Object, e As EventArgs) Handles txtValorPerca.EditValueChanged
        CalculaRendimentoLiquido()
    End Sub

    Private Sub txtValorPerca_GotFocus(sender As Object, e As EventArgs) Handles txtValorPerca.GotFocus
        txtValorPerca.SelectAll()
    End Sub

    Private Sub txtValorPerca_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorPerca.KeyPress
        SomenteValor(txtValorPerca, e)
    End Sub

    Private Sub rdGroupOpcaoPerca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdGroupOpcaoPerca.SelectedIndexChanged
        CalculaRendimentoLiquido()
    End Sub

    Private Sub txtRendimentoLiquido_GotFocus(sender As Object, e As EventArgs) Handles txtRendimentoLiquido.GotFocus
        txtRendimentoLiquido.SelectAll()
    End Sub

    Private Sub txtRendimentoLiquido_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRendimentoLiquido.KeyDown
        If e.KeyCode = Keys.Enter Then GravaInsumo()
    End Sub

    Private Sub txtRendimentoLiquido_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRendimentoLiquido.KeyPress
        SomenteValor(txtRendimentoLiquido, e)
    End Sub

    Private Sub txtRendimentoReceita_GotFocus(sender As Object, e As EventArgs) Handles txtRendimentoReceita.GotFocus
        txtRendimentoReceita.SelectAll()
    End Sub

    Private Sub txtRendimentoReceita_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRendimentoReceita.KeyPress
        SomenteValor(txtRendimentoReceita, e)
    End Sub

    Private Sub txtPrecoCusto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrecoCusto.KeyPress
        SomenteValor(txtPrecoCusto, e)
    End Sub

    Private Sub txtPrecoVenda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrecoVenda.KeyPress
        SomenteValor(txtPrecoVenda, e)
    End Sub

    Private Sub txtPrecoVendaFicha_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrecoVendaFicha.KeyPress
        SomenteValor(txtPrecoVendaFicha, e)
    End Sub

    Private Sub txtValorLiquido_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorLiquido.KeyPress
        SomenteValor(txtValorLiquido, e)
    End Sub

    Private Sub grdControlInsumoProdutoFichaTecnica_Click(sender As Object, e As EventArgs) Handles grdControlInsumoProdutoFichaTecnica.Click
        CarregaLinhaInsumo()
    End Sub

    Private Sub grdControlInsumoProdutoFichaTecnica_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlInsumoProdutoFichaTecnica.KeyUp
        If e.KeyCode = Keys.Delete Then ExcluirInsumo()
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaLinhaInsumo()
    End Sub

    Private Sub grdControlProdutoFichaTecnica_Click(sender As Object, e As EventArgs) Handles grdControlProdutoFichaTecnica.Click
        CarregaInsumosListaFicha()
    End Sub

    Private Sub grdControlProdutoFichaTecnica_DoubleClick(sender As Object, e As EventArgs) Handles grdControlProdutoFichaTecnica.DoubleClick
        CarregaFichaSelecionada()
    End Sub

    Private Sub grdControlProdutoFichaTecnica_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProdutoFichaTecnica.KeyDown
        If e.KeyCode = Keys.Enter Then CarregaFichaSelecionada()
        If e.KeyCode = Keys.Delete Then Excluir()
    End Sub

    Private Sub grdControlProdutoFichaTecnica_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutoFichaTecnica.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaInsumosListaFicha()
    End Sub

    Private Sub grdViewProdutoFichaTecnica_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewProdutoFichaTecnica.RowCellStyle
        If e.RowHandle < 0 Then Exit Sub
        If e.Column.FieldName = "V. Liquido" AndAlso IsNumeric(grdViewProdutoFichaTecnica.GetRowCellValue(e.RowHandle, "V. Liquido")) AndAlso CDec(grdViewProdutoFichaTecnica.GetRowCellValue(e.RowHandle, "V. Liquido")) < 0 Then
            e.Appearance.ForeColor = Color.Red
        End If
    End Sub

#End Region

End Class
