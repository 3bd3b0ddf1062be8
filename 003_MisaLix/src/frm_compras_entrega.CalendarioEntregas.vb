Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

''' <summary>
''' The purchase delivery calendar: the orders generated from the quotations on the calendar (on
''' their forecast, or on the day they arrived), late ones in red; for the day chosen, its orders
''' with their items and stock note. F5 confirms the delivery of the order chosen, F11 changes its
''' forecast, Esc leaves.
''' </summary>
Partial Public Class frm_compras_entrega

    Private Const OpcaoEntregar As String = "A ENTREGAR"
    Private Const OpcaoEntregues As String = "ENTREGUES"
    Private Const OpcaoTodos As String = "TODOS"
    Private pedidosCalendario As New DataTable
    Private CotacaoCompra As New cls_compras_pedido

    ''' <summary>
    ''' The orders of the store, one row per order: number, quotation, supplier, forecast, whether
    ''' it arrived and when, total and stock note.
    ''' </summary>
    Friend Shared Function CarregaPedidos(ByVal opcao As String) As DataTable
        Dim filtro As String = ""
        If opcao = OpcaoEntregar Then filtro = " and entregue=0"
        If opcao = OpcaoEntregues Then filtro = " and entregue=1"
        Return ConsultaMysqlParametros("select numero_pedido,numero_cotacao,codigo_vencedor,fantasia_vencedor,max(previsao) as previsao,max(entregue) as entregue,max(data_entrega) as data_entrega,sum(total) as total,max(obs_estoque) as obs_estoque,max(numero_nfe) as numero_nfe " &
                                       "from gw_compras_cotacao where excluido=0 and pedido_gerado=1 and numero_pedido>0 and idloja=@p0" & filtro & " group by numero_pedido,numero_cotacao,codigo_vencedor,fantasia_vencedor order by previsao", Idloja)
    End Function

    ''' <summary>
    ''' The day an order sits on the calendar: when it arrived, or its forecast.
    ''' </summary>
    Private Shared Function DataCalendario(ByVal pedido As DataRow) As Date
        If pedido("entregue").ToString = "1" AndAlso IsDate(pedido("data_entrega")) AndAlso CDate(pedido("data_entrega")).Year > 1900 Then Return CDate(pedido("data_entrega")).Date
        If IsDate(pedido("previsao")) Then Return CDate(pedido("previsao")).Date
        Return Date.Now.Date
    End Function

    ''' <summary>
    ''' True for an order not delivered whose forecast has passed.
    ''' </summary>
    Friend Shared Function PedidoAtrasado(ByVal pedido As DataRow) As Boolean
        Return pedido("entregue").ToString <> "1" AndAlso IsDate(pedido("previsao")) AndAlso CDate(pedido("previsao")).Date < Date.Now.Date
    End Function

    ''' <summary>
    ''' Puts the orders of the option chosen on the calendar and counts the pending and late ones.
    ''' </summary>
    Public Sub CarregaCalendario()
        Try
            pedidosCalendario = CarregaPedidos(IIf(cboOpcaoVisualizacao.Text = "", OpcaoEntregar, cboOpcaoVisualizacao.Text))
            schlrStorageCalendarioEntrega.Appointments.Clear()
            Dim pendentes As Integer = 0, atrasados As Integer = 0
            For Each pedido As DataRow In pedidosCalendario.Rows
                Dim dia As Date = DataCalendario(pedido)
                Dim compromisso As Appointment = schlrStorageCalendarioEntrega.CreateAppointment(AppointmentType.Normal, dia, dia.AddDays(1), "Pedido Nº " & pedido("numero_pedido").ToString & " - " & pedido("fantasia_vencedor").ToString)
                compromisso.AllDay = True
                compromisso.Location = pedido("numero_pedido").ToString
                compromisso.Description = "Cotação Nº " & pedido("numero_cotacao").ToString & " Total: " & FormatCurrency(IIf(IsDBNull(pedido("total")), 0, pedido("total")))
                compromisso.LabelId = IIf(pedido("entregue").ToString = "1", 3, IIf(PedidoAtrasado(pedido), 1, 2))
                schlrStorageCalendarioEntrega.Appointments.Add(compromisso)
                If pedido("entregue").ToString <> "1" Then pendentes += 1
                If PedidoAtrasado(pedido) Then atrasados += 1
            Next
            txtTotalEntregaPendente.Text = pendentes
            txtTotalEntregaAtraso.Text = atrasados
            schlrControlCalendarioEntrega.Invalidate()
            CarregaDadosEntrega()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The day chosen: the selected appointment's day, or the day the calendar shows.
    ''' </summary>
    Private Function DataSelecionada() As Date
        If schlrControlCalendarioEntrega.SelectedAppointments.Count > 0 Then Return schlrControlCalendarioEntrega.SelectedAppointments(0).Start.Date
        Return schlrControlCalendarioEntrega.Start.Date
    End Function

    ''' <summary>
    ''' The orders of the day chosen.
    ''' </summary>
    Private Sub CarregaDadosEntrega()
        Try
            vDataPrevisao = DataSelecionada()
            Dim tabela As New DataTable
            tabela.Columns.Add("Nº Pedido", GetType(Double))
            tabela.Columns.Add("Nº Cotação", GetType(Double))
            tabela.Columns.Add("Código", GetType(Double))
            tabela.Columns.Add("Fornecedor", GetType(String))
            tabela.Columns.Add("Previsão", GetType(Date))
            tabela.Columns.Add("Situação", GetType(String))
            tabela.Columns.Add("Total", GetType(Double))
            For Each pedido As DataRow In pedidosCalendario.Rows
                If DataCalendario(pedido) <> vDataPrevisao Then Continue For
                Dim situacao As String = IIf(pedido("entregue").ToString = "1", "ENTREGUE", IIf(PedidoAtrasado(pedido), "ATRASADO", "A ENTREGAR"))
                tabela.Rows.Add(pedido("numero_pedido"), pedido("numero_cotacao"), pedido("codigo_vencedor"), pedido("fantasia_vencedor"), IIf(IsDate(pedido("previsao")), pedido("previsao"), DBNull.Value), situacao, IIf(IsDBNull(pedido("total")), 0, pedido("total")))
            Next
            grdControlFornecedoresEntrega.DataSource = tabela
            grdViewFornecedoresEntrega.BestFitColumns()
            CarregaProdutosPedido()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The items and stock note of the order chosen in the day's list.
    ''' </summary>
    Private Sub CarregaProdutosPedido()
        Try
            Dim dr As DataRow = IIf(grdViewFornecedoresEntrega.RowCount > 0, grdViewFornecedoresEntrega.GetFocusedDataRow, Nothing)
            If IsNothing(dr) Then
                grdControlProdutosFornecedoresEntrega.DataSource = Nothing
                txtMemoObservacao.Text = ""
                Exit Sub
            End If
            grdControlProdutosFornecedoresEntrega.DataSource = ConsultaMysqlParametros("select codigo_produto as 'Código',descricao_produto as 'Descrição',qtd as Qtd,und_compra as Und,unitario as 'Unitário',total as Total from gw_compras_cotacao where excluido=0 and pedido_gerado=1 and idloja=@p0 and numero_pedido=@p1 order by descricao_produto", Idloja, dr("Nº Pedido"))
            grdViewProdutosFornecedoresEntrega.BestFitColumns()
            Dim pedido() As DataRow = pedidosCalendario.Select("numero_pedido = " & CDbl(dr("Nº Pedido")))
            txtMemoObservacao.Text = IIf(pedido.Length > 0, pedido(0)("obs_estoque").ToString, "")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Function PedidoSelecionado() As DataRow
        If grdViewFornecedoresEntrega.RowCount <= 0 Then Return Nothing
        Return grdViewFornecedoresEntrega.GetFocusedDataRow
    End Function

    ''' <summary>
    ''' Marks the order chosen as delivered today (an order goes in through the goods-in screen; this
    ''' records the arrival of one that comes without an invoice yet).
    ''' </summary>
    Public Sub ConfirmaEntrega()
        Try
            Dim dr As DataRow = PedidoSelecionado()
            If IsNothing(dr) Then Exit Sub
            If dr("Situação").ToString = "ENTREGUE" Then
                MsgBox("Este pedido já foi entregue.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Confirma a entrega do pedido Nº " & dr("Nº Pedido").ToString & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            ConsultaMysqlParametros("update gw_compras_cotacao set entregue=1,data_entrega=@p0,cod_op_recebimento=@p1,nome_op_recebimento=@p2 where excluido=0 and pedido_gerado=1 and idloja=@p3 and numero_pedido=@p4", Date.Now.Date, CodigoUsuarioAbertura, If(NomeUsuarioAbertura, ""), Idloja, dr("Nº Pedido"))
            CarregaCalendario()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Moves the forecast of the order chosen (not delivered) to another day, not before today.
    ''' </summary>
    Public Function AlteraPrevisao(ByVal numeroPedido As Object, ByVal novaData As Object) As Boolean
        Try
            If Not IsDate(novaData) Then
                MsgBox("Data de previsão inválida!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            If CDate(novaData).Date < Date.Now.Date Then
                MsgBox("A previsão não pode ser anterior a hoje!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            ConsultaMysqlParametros("update gw_compras_cotacao set previsao=@p0 where excluido=0 and pedido_gerado=1 and entregue=0 and idloja=@p1 and numero_pedido=@p2", CDate(novaData).Date, Idloja, numeroPedido)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Return False
        End Try
    End Function

    Private Sub PerguntaNovaPrevisao()
        Dim dr As DataRow = PedidoSelecionado()
        If IsNothing(dr) OrElse dr("Situação").ToString = "ENTREGUE" Then Exit Sub
        Dim texto As String = InputBox("Informe a nova data de previsão do pedido Nº " & dr("Nº Pedido").ToString, "Previsão de Entrega", Date.Now.Date.ToShortDateString)
        If Trim(texto) = "" Then Exit Sub
        If AlteraPrevisao(dr("Nº Pedido"), texto) Then CarregaCalendario()
    End Sub

    ''' <summary>
    ''' Prints the orders of the day chosen (to deliver or delivered that day).
    ''' </summary>
    Private Sub ImprimirPedidosData()
        Try
            CotacaoCompra.IdLojaCadastro = Idloja
            CotacaoCompra.ImprimirPedidosGerados(DataSelecionada(), IIf(cboOpcaoVisualizacao.Text = OpcaoEntregues, "1", "0"))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub frm_compras_entrega_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            lblEmpresa.Caption = NomeFantasia
            cboOpcaoVisualizacao.Properties.Items.Clear()
            cboOpcaoVisualizacao.Properties.Items.AddRange(New Object() {OpcaoEntregar, OpcaoEntregues, OpcaoTodos})
            cboOpcaoVisualizacao.Text = OpcaoEntregar
            schlrControlCalendarioEntrega.Start = Date.Now.Date
            schlrControlCalendarioEntrega.ActiveViewType = SchedulerViewType.Month
            TipoCalendario = "MES"
            grdViewFornecedoresEntrega.OptionsBehavior.Editable = True
            CarregaCalendario()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_compras_entrega_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then ConfirmaEntrega()
        If e.KeyCode = Keys.F11 Then PerguntaNovaPrevisao()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub SwitchToDayViewItem1_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SwitchToDayViewItem1.CheckedChanged
        schlrControlCalendarioEntrega.ActiveViewType = SchedulerViewType.Day
        TipoCalendario = "DIA"
    End Sub

    Private Sub SwitchToWorkWeekViewItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SwitchToWorkWeekViewItem1.ItemClick
        schlrControlCalendarioEntrega.ActiveViewType = SchedulerViewType.WorkWeek
        TipoCalendario = "SEMANA UTIL"
    End Sub

    Private Sub SwitchToWeekViewItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SwitchToWeekViewItem1.ItemClick
        schlrControlCalendarioEntrega.ActiveViewType = SchedulerViewType.Week
        TipoCalendario = "SEMANA"
    End Sub

    Private Sub SwitchToMonthViewItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SwitchToMonthViewItem1.ItemClick
        schlrControlCalendarioEntrega.ActiveViewType = SchedulerViewType.Month
        TipoCalendario = "MES"
    End Sub

    Private Sub btnImprimirPedidosData_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirPedidosData.ItemClick
        ImprimirPedidosData()
    End Sub

    Private Sub btnImprimirCalendario_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirCalendario.ItemClick
        Try
            ImpressaoCalendario = True
            FormataImpressaoRelatorio(schlrControlCalendarioEntrega, "Calendário de Entregas", cboOpcaoVisualizacao.Text, True)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        Finally
            ImpressaoCalendario = False
        End Try
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Close()
    End Sub

    Private Sub btnAtualizaOpcaoVisualizacao_Click(sender As Object, e As EventArgs) Handles btnAtualizaOpcaoVisualizacao.Click
        CarregaCalendario()
    End Sub

    Private Sub cboOpcaoVisualizacao_EditValueChanged(sender As Object, e As EventArgs) Handles cboOpcaoVisualizacao.EditValueChanged
        CarregaCalendario()
    End Sub

    Private Sub grdControlFornecedoresEntrega_Click(sender As Object, e As EventArgs) Handles grdControlFornecedoresEntrega.Click
        CarregaProdutosPedido()
    End Sub

    Private Sub grdControlFornecedoresEntrega_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlFornecedoresEntrega.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaProdutosPedido()
    End Sub

    ''' <summary>
    ''' A forecast typed in the day's list is saved; the other columns are not changed.
    ''' </summary>
    Private Sub grdViewFornecedoresEntrega_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdViewFornecedoresEntrega.CellValueChanged
        Try
            If e.Column.FieldName <> "Previsão" Then Exit Sub
            Dim dr As DataRow = grdViewFornecedoresEntrega.GetDataRow(e.RowHandle)
            If IsNothing(dr) Then Exit Sub
            If AlteraPrevisao(dr("Nº Pedido"), e.Value) Then CarregaCalendario()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Late orders are red, pending ones yellow, delivered ones green.
    ''' </summary>
    Private Sub schlrControlCalendarioEntrega_AppointmentViewInfoCustomizing(sender As Object, e As AppointmentViewInfoCustomizingEventArgs) Handles schlrControlCalendarioEntrega.AppointmentViewInfoCustomizing
        Select Case e.ViewInfo.Appointment.LabelId
            Case 1
                e.ViewInfo.Appearance.BackColor = Color.IndianRed
                e.ViewInfo.Appearance.ForeColor = Color.White
            Case 2
                e.ViewInfo.Appearance.BackColor = Color.LightYellow
            Case 3
                e.ViewInfo.Appearance.BackColor = Color.PaleGreen
        End Select
    End Sub

    Private Sub schlrControlCalendarioEntrega_Click(sender As Object, e As EventArgs) Handles schlrControlCalendarioEntrega.Click
        CarregaDadosEntrega()
    End Sub

    Private Sub schlrControlCalendarioEntrega_DoubleClick(sender As Object, e As EventArgs) Handles schlrControlCalendarioEntrega.DoubleClick
        CarregaDadosEntrega()
        grdControlFornecedoresEntrega.Focus()
    End Sub

    Private Sub schlrControlCalendarioEntrega_KeyUp(sender As Object, e As KeyEventArgs) Handles schlrControlCalendarioEntrega.KeyUp
        CarregaDadosEntrega()
    End Sub

End Class
