Imports GwOffice.Models

Partial Public Class frm_compra_software_gw
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows the wait cursor and holds the screen (aguardar) while a long call runs, or releases it.
    ''' </summary>
    Public Sub Wait(ByVal aguardar As Boolean)
        UseWaitCursor = aguardar
        Enabled = Not aguardar
        Application.DoEvents()
    End Sub

    Private Sub CriarColunasGrids()
        For Each campo As String In {"descricao", "pc", "qtd", "valor_unitario", "total_geral"}
            grdViewPedido.Columns.AddVisible(campo)
            grdViewProdutoHistorico.Columns.AddVisible(campo)
        Next
        For Each campo As String In {"numero_orcamento", "data", "total_geral"}
            grdViewOrcamento.Columns.AddVisible(campo)
        Next
        grdViewPedido.OptionsBehavior.Editable = False
        grdViewProdutoHistorico.OptionsBehavior.Editable = False
        grdViewOrcamento.OptionsBehavior.Editable = False
    End Sub

    Private Sub LimparCampos()
        For Each campo As DevExpress.XtraEditors.TextEdit In {txtCodigoProd, txtDescricaoProduto, txtPreco, txtQtd, txtPC}
            campo.Text = ""
        Next
        If Pedido Is Nothing Then
            txtCodigoCliente.Text = ""
            txtObservacao.Text = ""
            lblFantasia.Text = ""
            lblRazao.Text = ""
            lblManutencao.Text = "0,00"
            lblSubTotal.Text = "0,00"
            lblDesconto.Text = "0,00"
            lblTotal.Text = "0,00"
        End If
    End Sub

    Private Sub CarregarCombos()
        cmbDiaVencimento.Properties.Items.Clear()
        For dia As Integer = 1 To 28
            cmbDiaVencimento.Properties.Items.Add(dia)
        Next
        cmbFiltro.Properties.Items.Clear()
        cmbFiltro.Properties.Items.AddRange({"TODOS", "ATIVOS", "EXCLUÍDOS"})
        cmbFiltro.Text = "TODOS"
        dtpInicio.EditValue = Date.Today.AddMonths(-1)
        dtpFim.EditValue = Date.Today
    End Sub

    Private Sub CarregarGridPedido()
        grdControlPedido.DataSource = Nothing
        If Pedido IsNot Nothing AndAlso Pedido.Orcamento IsNot Nothing Then grdControlPedido.DataSource = Pedido.Orcamento.ToList
        CalculaCompra()
    End Sub

    ' O produto escolhido, com a quantidade e o PC informados, entra no pedido com o desconto da tabela da revenda.
    Private Sub AdicionarProduto()
        If Pedido Is Nothing OrElse Pedido.Cliente Is Nothing Then
            MessageBox.Show("Informe o cliente antes de adicionar produtos.", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCodigoCliente.Focus()
        ElseIf Produto Is Nothing Then
            MessageBox.Show("Selecione o produto.", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf Not IsNumeric(txtQtd.Text) OrElse CDec(txtQtd.Text) <= 0 Then
            MessageBox.Show("Quantidade inválida.", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtQtd.Focus()
        Else
            Dim bruto As Decimal = Produto.valor_venda * CDec(txtQtd.Text)
            Pedido.Orcamento.Add(New gw_orcamento With {.codigo_produto = Produto.codigo, .descricao = Produto.descricao, .pc = txtPC.Text, .qtd = CDec(txtQtd.Text), .valor_unitario = Produto.valor_venda,
                                 .total_geral = bruto - utilDllGlobal.CalculaPorcentagem(bruto, CDec(lblPorcentagemDesconto.Text)), .data = Date.Today})
            Produto = Nothing
            LimparCampos()
            CarregarGridPedido()
        End If
    End Sub

    ' Itens novos saem do pedido; as licenças já existentes ficam marcadas como excluídas.
    Private Sub ExcluirItemPedido()
        Dim item As gw_orcamento = TryCast(grdViewPedido.GetFocusedRow, gw_orcamento)
        If item Is Nothing OrElse MessageBox.Show("Excluir o item " & item.descricao & "?", "Gw", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        If item.id <= 0 Then Pedido.Orcamento.Remove(item) Else item.excluido = 1
        CarregarGridPedido()
    End Sub

    Private Sub Comprar()
        Try
            If Pedido Is Nothing OrElse Pedido.Cliente Is Nothing OrElse Not Pedido.Orcamento.Any(Function(p) p.id <= 0) Then
                MessageBox.Show("Nenhum produto novo no pedido.", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If MessageBox.Show("Confirma a compra de " & lblTotal.Text & "?", "Gw", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
            Pedido.Cliente.dia_vencimento_revenda = Val(cmbDiaVencimento.Text)
            Wait(True)
            If gestorLicenca.GravarPedidoRevenda(Pedido) Then NovaVenda()
            Wait(False)
        Catch ex As Exception
            Wait(False)
            utilDllGlobal.GravaErroGeral(ex)
        End Try
    End Sub

    ' Histórico dos orçamentos do cliente no período, pelo pacote que o gestor de licenças devolve.
    Private Sub BuscarHistorico()
        Try
            grdControlOrcamento.DataSource = Nothing
            grdControlProdutoHistorico.DataSource = Nothing
            If Pedido Is Nothing OrElse Pedido.Cliente Is Nothing Then Exit Sub
            Wait(True)
            Orcamentos = gestorLicenca.ObterPacoteGw(Pedido.Cliente.codigo_cliente).Pedido.Where(Function(p) p.data.Date >= CDate(dtpInicio.EditValue).Date AndAlso p.data.Date <= CDate(dtpFim.EditValue).Date AndAlso
                             (cmbFiltro.Text = "TODOS" OrElse (p.excluido = 1) = (cmbFiltro.Text = "EXCLUÍDOS"))).ToList
            Wait(False)
            grdControlOrcamento.DataSource = Orcamentos.GroupBy(Function(p) p.numero_orcamento).Select(Function(g) New With {.numero_orcamento = g.Key, .data = g.First.data, .total_geral = g.Sum(Function(p) p.total_geral)}).ToList
        Catch ex As Exception
            Wait(False)
            utilDllGlobal.GravaErroGeral(ex)
        End Try
    End Sub

    Private Sub frm_compra_software_gw_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtCodigoCliente.Focus()
    End Sub

    Private Sub frm_compra_software_gw_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Fechar()
    End Sub

    Private Sub frm_compra_software_gw_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Fechar()
        If e.KeyCode = Keys.F2 Then NovaVenda()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovaVenda()
    End Sub

    Private Sub btnComprar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnComprar.ItemClick
        Comprar()
    End Sub

    Private Sub btnConsultaCliente_Click(sender As Object, e As EventArgs) Handles btnConsultaCliente.Click
        ConsultaCliente()
    End Sub

    Private Sub btnAddProd_Click(sender As Object, e As EventArgs) Handles btnAddProd.Click
        AdicionarProduto()
    End Sub

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        BuscarHistorico()
    End Sub

    Private Sub txtCodigoCliente_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoCliente.EditValueChanged
        ' Outro código desfaz o cliente consultado; a consulta (Enter) carrega o novo.
        If Pedido IsNot Nothing Then Pedido.Cliente = Nothing
        lblFantasia.Text = ""
        lblRazao.Text = ""
    End Sub

    Private Sub txtCodigoCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoCliente.KeyDown
        If e.KeyCode = Keys.Enter Then ConsultaCliente()
    End Sub

    Private Sub txtCodigoCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoCliente.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtPC_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPC.KeyDown
        If e.KeyCode = Keys.Enter Then txtQtd.Focus()
    End Sub

    Private Sub txtQtd_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQtd.KeyDown
        If e.KeyCode = Keys.Enter Then AdicionarProduto()
    End Sub

    Private Sub tvProdutos_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tvProdutos.ItemClick
        Produto = TryCast(tvProdutos.GetRow(e.Item.RowHandle), gw_produto)
        If Produto Is Nothing Then Exit Sub
        txtCodigoProd.Text = Produto.codigo
        txtDescricaoProduto.Text = Produto.descricao
        txtPreco.Text = utilDllGlobal.FormataMoedaBrasil(Produto.valor_venda)
        txtQtd.Text = "1"
        CalculaCompra()
        txtPC.Focus()
    End Sub

    Private Sub grdViewPedido_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewPedido.RowClick
        grdViewPedido.FocusedRowHandle = e.RowHandle
    End Sub

    Private Sub grdViewPedido_DoubleClick(sender As Object, e As EventArgs) Handles grdViewPedido.DoubleClick
        ExcluirItemPedido()
    End Sub

    Private Sub grdViewPedido_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewPedido.KeyDown
        If e.KeyCode = Keys.Delete Then ExcluirItemPedido()
    End Sub

    ' Licenças já existentes (*) em azul; excluídas em vermelho.
    Private Sub grdViewPedido_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles grdViewPedido.RowStyle, grdViewProdutoHistorico.RowStyle
        Dim item As gw_orcamento = TryCast(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetRow(e.RowHandle), gw_orcamento)
        If item Is Nothing Then Exit Sub
        If item.excluido = 1 Then
            e.Appearance.ForeColor = Color.Red
        ElseIf item.id > 0 AndAlso sender Is grdViewPedido Then
            e.Appearance.ForeColor = Color.Blue
        End If
    End Sub

    Private Sub grdViewProdutoHistorico_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdViewProdutoHistorico.CustomDrawCell
        Dim item As gw_orcamento = TryCast(grdViewProdutoHistorico.GetRow(e.RowHandle), gw_orcamento)
        If item IsNot Nothing AndAlso item.excluido = 1 AndAlso e.Column.FieldName = "descricao" Then e.DisplayText = "(EXCLUÍDO) " & e.DisplayText
    End Sub

    Private Sub grdViewOrcamento_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles grdViewOrcamento.SelectionChanged
        Dim numero As Object = grdViewOrcamento.GetFocusedRowCellValue("numero_orcamento")
        grdControlProdutoHistorico.DataSource = If(Orcamentos Is Nothing OrElse numero Is Nothing, Nothing, Orcamentos.Where(Function(p) p.numero_orcamento = CLng(numero)).ToList)
    End Sub

End Class
