''' <summary>
''' Moves launched items from one table or card to another. The origin's open items are listed;
''' the selected ones (the focused one when none is marked) go to the destination's open order, or
''' to a new order when the destination has none. Each move is logged in gw_trans_mesas under one
''' transfer number and the transfer slip is printed.
''' </summary>
Public Class frm_transferencia

    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub

    Public Sub CarregaProdutoOrigem(Optional ByVal Avisar As Boolean = True)
        Try
            grdControlProdutos.DataSource = Nothing
            If Not IsNumeric(txtinicio.Text) Then Exit Sub
            Dim dtProdutos As DataTable = RealizaConsultaMysqlParametros("select id,numero_pedido,codigo_produto as `Código`,descricao_produto as `Descrição`,qtd as `Qtd`,total as `Total` from gw_mov_mesas where excluido=0 and baixa=0 and idloja=@p0 and mesa=@p1 order by id", Idloja, txtinicio.Text)
            grdControlProdutos.DataSource = dtProdutos
            grdViewProdutos.Columns("id").Visible = False
            grdViewProdutos.Columns("numero_pedido").Visible = False
            If dtProdutos.Rows.Count = 0 And Avisar Then MsgBox("Não existe produto lançado neste numero!", MsgBoxStyle.Critical, "Cydarel")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub TransfereProdutos()
        Try
            If grdViewProdutos.RowCount = 0 Then Exit Sub
            If Not IsNumeric(txtdestino.Text) OrElse CDbl(txtdestino.Text) <= 0 OrElse txtdestino.Text = txtinicio.Text Then
                MsgBox("Destino inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtdestino.Focus()
                Exit Sub
            End If
            If VendasVerificaMesaCartaoFechado(txtdestino.Text, False) Then
                MsgBox("Destino já foi fechado,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If
            Me.Enabled = False
            Dim PedidoDestino As String = VendasObterNumeroPedidoMesaCartao(txtdestino.Text, True)
            If Not IsNumeric(PedidoDestino) Then PedidoDestino = GeraNumeroCupomVenda()
            Dim PedidoOrigem As String = grdViewProdutos.GetDataRow(0)("numero_pedido").ToString
            Dim NumeroTransferencia As String = RealizaConsultaMysqlParametros("select ifnull(max(numero_trans),0)+1 as numero from gw_trans_mesas where numero_pedido=@p0", PedidoOrigem).Rows(0)("numero").ToString
            Dim Linhas() As Integer = grdViewProdutos.GetSelectedRows()
            If Linhas.Length = 0 Then Linhas = {grdViewProdutos.FocusedRowHandle}
            For Each Linha As Integer In Linhas
                Dim Produto As DataRow = grdViewProdutos.GetDataRow(Linha)
                If VendasTransferenciaGrava(Produto("Código").ToString, Produto("Qtd").ToString, PedidoOrigem, txtinicio.Text, txtdestino.Text, NumeroTransferencia, Produto("Total").ToString) Then
                    RealizaConsultaMysqlParametros("update gw_mov_mesas set mesa=@p0,numero_pedido=@p1 where id=@p2", txtdestino.Text, PedidoDestino, Produto("id"))
                End If
            Next
            VendasTransferenciaImprimir(PedidoOrigem, NumeroTransferencia)
            Me.Enabled = True
            CarregaProdutoOrigem(False)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_transferencia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Enabled = True
        txtinicio.Text = ""
        txtdestino.Text = ""
        grdControlProdutos.DataSource = Nothing
        FormTecladoVirtual = "TRANSFERENCIA ORIGEM"
        Dim mini As New frm_mini_teclado_geral
        mini.TopLevel = False
        panteclado.Controls.Clear()
        panteclado.Controls.Add(mini)
        mini.Show()
        txtinicio.Select()
    End Sub

    Private Sub txtinicio_GotFocus(sender As Object, e As EventArgs) Handles txtinicio.GotFocus
        FormTecladoVirtual = "TRANSFERENCIA ORIGEM"
    End Sub

    Private Sub txtdestino_GotFocus(sender As Object, e As EventArgs) Handles txtdestino.GotFocus
        FormTecladoVirtual = "TRANSFERENCIA DESTINO"
    End Sub

    Private Sub txtinicio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtinicio.KeyDown
        If e.KeyCode = Keys.Enter Then
            CarregaProdutoOrigem()
            If grdViewProdutos.RowCount > 0 Then txtdestino.Select()
        End If
    End Sub

    Private Sub frm_transferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.Escape Then VoltaTela()
        If e.KeyCode = Keys.F5 Then TransfereProdutos()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        TransfereProdutos()
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub
End Class
