' Splits the value of one order among several attendants and records that split through
' cls_comissao. The option group picks which order list cls_recebimento loads into the orders
' grid: COMISSAO at index 0, REPIQUE otherwise. The focused order supplies the total, the order
' number and the attendant limit. Each accepted attendant becomes a row of dtGridAtendente, and
' the Lançado, Pendente and Total labels hold the running amounts that later checks parse back as
' numbers. Finalizing needs a pending amount of exactly zero and passes the table to
' DivisaoComissao. After the first row is added, the order grid and option group stay locked until
' NovoForm runs.
Imports DevExpress.Utils
Imports DevExpress.Data

Public Class frm_comissao_divisao
    ''' <summary>
    ''' Created on demand in CarregaPedidos and set back to Nothing after each load, so every load
    ''' uses a fresh instance.
    ''' </summary>
    Dim recebimento As cls_recebimento
    ''' <summary>
    ''' In-memory list of attendant shares bound to the attendant grid; its Código, Nome and Valor
    ''' columns are read by name throughout the form and handed to cls_comissao as DtLancamento.
    ''' </summary>
    Dim dtGridAtendente As New DataTable
    ''' <summary>
    ''' Created for each lookup in ConsultaOperador and discarded afterwards.
    ''' </summary>
    Dim operador As cls_cadastro_operadores
    ''' <summary>
    ''' Created only when a split is confirmed in FinalizaPedido, and released after the attempt.
    ''' </summary>
    Dim comissao As cls_comissao
    ''' <summary>
    ''' Unlocks the option group and the order grid that GravaAtendente locks. It does not empty the
    ''' attendant list, so every caller follows it with NovoLancamentoAtendente.
    ''' </summary>
    Public Sub NovoForm()

        Try
            optSelecao.SelectedIndex = 0
            txtCodigoAtendente.Text = ""
            lblNomeAtendente.Text = ""
            txtValor.Text = ""
            lblNumeroPedido.Text = ""
            lblLancado.Text = "0,00"
            lblPendente.Text = "0,00"
            lblTotal.Text = "0,00"
            optSelecao.Enabled = True
            grdControlPedidos.Enabled = True
            txtCodigoAtendente.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the table schema as well as clearing it, so every share entered so far is
    ''' discarded. Código and Valor are Double columns, so the text values added in GravaAtendente
    ''' are converted on insertion.
    ''' </summary>
    Public Sub NovoLancamentoAtendente()

        Try
            dtGridAtendente.Columns.Clear()
            dtGridAtendente.Rows.Clear()
            dtGridAtendente.Columns.Add("Código", GetType(Double))
            dtGridAtendente.Columns.Add("Nome", GetType(String))
            dtGridAtendente.Columns.Add("Valor", GetType(Double))
            grdControlAtendente.DataSource = dtGridAtendente
            grdViewAtendente.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The captions Nº Pedido, Valor and Limite must match the field names that SelecionaDadosGrid
    ''' and GravaAtendente read from the focused order row. Both Valor columns are shown as currency
    ''' with two decimals.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        Try
            'Pedidos
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, True, "Nº Pedido", FormatType.None, False, True, "", False, True, True, False, "", False, True, 0, True, True, "", SummaryItemType.Sum) 'Id grid pedido
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Mesa/Cartão", FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum) 'Mesa/Cartão
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Valor", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Limite", FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum) 'limite
            grdViewPedidos.BestFitColumns()

            'Atendentes
            CriaColunaGridGeral(grdViewAtendente, grdControlAtendente, True, "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", False, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewAtendente, grdControlAtendente, False, "Nome", FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewAtendente, grdControlAtendente, False, "Valor", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            grdViewAtendente.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Resets the labels and the share list before reloading, because a new order list invalidates
    ''' any split in progress.
    ''' </summary>
    Public Sub CarregaPedidos()
        Try
            'Limpando label
            lblNumeroPedido.Text = ""
            lblPendente.Text = "0,00"
            lblTotal.Text = "0,00"
            lblLancado.Text = "0,00"
            NovoLancamentoAtendente()
            If IsNothing(recebimento) = True Then
                recebimento = New cls_recebimento
            End If

            ' If the load fails, a message is shown and the method returns early, so
            ' SelecionaDadosGrid is not called and the labels stay at zero.
            Try
                If optSelecao.SelectedIndex = 0 Then
                    grdControlPedidos.DataSource = recebimento.CarregaComissoesMesaCartaoDivisao
                    grdViewPedidos.BestFitColumns()
                Else
                    grdControlPedidos.DataSource = recebimento.CarregaRepiqueMesaCartaoDivisao
                    grdViewPedidos.BestFitColumns()
                End If
            Catch ex As Exception
                recebimento = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End Try
            recebimento = Nothing
            SelecionaDadosGrid()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub VoltaTela()
        Close()
    End Sub


    ''' <summary>
    ''' Checks run in a fixed order: order chosen, attendant code numeric, name found by
    ''' ConsultaOperador, value numeric and above zero. After that come the duplicate, limit and
    ''' total checks, and only then is the row added.
    ''' </summary>
    Public Sub GravaAtendente()
        Try
            'Valida operador
            If Not IsNumeric(lblNumeroPedido.Text) Then
                MsgBox("Necessário selecionar o pedido,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            ElseIf Not IsNumeric(txtCodigoAtendente.Text) Then
                MsgBox("Necessário selecionar o atendente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtCodigoAtendente.Focus()
                Exit Sub
            ElseIf lblNomeAtendente.Text = "" Then
                MsgBox("Necessário selecionar o atendente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtCodigoAtendente.Focus()
                Exit Sub
            ElseIf Not IsNumeric(txtValor.Text) Then
                MsgBox("Necessário informar o valor,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtValor.Focus()
                Exit Sub
            ElseIf CDec(txtValor.Text) <= 0 Then
                MsgBox("Necessário informar o valor,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtValor.Focus()
                Exit Sub
            End If

            ' Codes are compared as numbers, so 7 and 007 count as the same attendant. On a
            ' duplicate, the code and value fields are cleared.
            For i As Integer = 0 To dtGridAtendente.Rows.Count - 1
                If CDbl(grdViewAtendente.GetRowCellValue(i, "Código")) = CDbl(txtCodigoAtendente.Text) Then
                    MsgBox("Este atendente já esta na lista,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    txtValor.Text = ""
                    txtCodigoAtendente.Text = ""
                    txtCodigoAtendente.Focus()
                    Exit Sub
                End If
            Next

            Dim rows As DataRow
            rows = grdViewPedidos.GetFocusedDataRow
            If IsNothing(rows) Then
                MsgBox("Não foi possível selecionar o limite,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            ' The limit comes from the focused order row; a value that cannot become an Integer
            ' throws and is logged by the outer handler.
            Dim limiteAtendente As Integer = CType(rows.Item("Limite").ToString, Integer)
            Dim decValorAtendente As Decimal = CDec(txtValor.Text)
            ' The labels act as the form's state; a label that is not numeric counts as zero.
            Dim decValorLancado As Decimal = IIf(IsNumeric(lblLancado.Text) = True, lblLancado.Text, 0)
            Dim decValorTotal As Decimal = IIf(IsNumeric(lblTotal.Text) = True, lblTotal.Text, 0)

            'Valida quantidade de atendentes permitido
            If limiteAtendente > 0 Then
                If dtGridAtendente.Rows.Count >= limiteAtendente Then
                    MsgBox("Limite de lançamento alcançado,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    txtCodigoAtendente.Focus()
                    Exit Sub
                End If
            End If

            ' Example: a total of 100,00 with 60,00 already entered refuses 50 (60 + 50 = 110 >
            ' 100) but accepts 40, which leaves 0,00 pending.
            If decValorLancado + decValorAtendente > decValorTotal Then
                MsgBox("Valor informado supera o total,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtValor.Focus()
                Exit Sub
            End If

            dtGridAtendente.Rows.Add(txtCodigoAtendente.Text, lblNomeAtendente.Text, txtValor.Text)
            CalculaLancamentoGrid()
            ' Locking the order choice keeps the total fixed while shares exist; NovoForm is the
            ' only method here that unlocks it.
            optSelecao.Enabled = False
            grdControlPedidos.Enabled = False
            txtValor.Text = ""
            lblNomeAtendente.Text = ""
            txtCodigoAtendente.Text = ""
            txtCodigoAtendente.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds up every row's Valor and derives the pending amount from the Total label. Example: a
    ''' total of 100,00 with rows of 30 and 45 gives 75,00 entered and 25,00 pending.
    ''' </summary>
    Public Sub CalculaLancamentoGrid()
        Try
            Dim decLancado As Decimal
            Dim decPendente As Decimal
            Dim decTotal As Decimal
            decLancado = 0
            decPendente = 0
            decTotal = IIf(IsNumeric(lblTotal.Text) = True, lblTotal.Text, 0)
            For i As Integer = 0 To dtGridAtendente.Rows.Count - 1
                decLancado = decLancado + CDec(grdViewAtendente.GetRowCellValue(i, "Valor").ToString)
            Next
            lblLancado.Text = FormataMoedaBrasil2CasasDecimais(decLancado)
            lblPendente.Text = FormataMoedaBrasil2CasasDecimais(decTotal - decLancado)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every edit of the code field. A non-numeric code clears the name and the value, and
    ''' an unknown code clears the name, which makes GravaAtendente reject the entry.
    ''' </summary>
    Public Sub ConsultaOperador()
        Try
            If Not IsNumeric(txtCodigoAtendente.Text) Then
                lblNomeAtendente.Text = ""
                txtValor.Text = ""
                Exit Sub
            End If
            If IsNothing(operador) = True Then
                operador = New cls_cadastro_operadores
            End If
            Try
                operador.CodigoOperador = txtCodigoAtendente.Text
                If operador.CarregaDadosOperador = True Then
                    lblNomeAtendente.Text = operador.Nome & " " & operador.SobreNome
                Else
                    lblNomeAtendente.Text = ""
                End If
            Catch ex As Exception
                operador = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End Try
            operador = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Always empties the share list first, so moving to another order discards the split in
    ''' progress. Total and Pendente both start at the order's Valor, and Lançado starts at zero.
    ''' With no rows or no focused row, the labels are left as they were.
    ''' </summary>
    Public Sub SelecionaDadosGrid()
        Try
            'Limpando dados atendente
            NovoLancamentoAtendente()
            If grdViewPedidos.RowCount > 0 Then
                Dim rows As DataRow
                rows = grdViewPedidos.GetFocusedDataRow()
                If Not IsNothing(rows) Then
                    lblNumeroPedido.Text = rows.Item("Nº Pedido").ToString
                    lblTotal.Text = FormataMoedaBrasil2CasasDecimais(rows.Item("Valor").ToString)
                    lblLancado.Text = "0,00"
                    lblPendente.Text = FormataMoedaBrasil2CasasDecimais(rows.Item("Valor").ToString)
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Needs at least one share and a pending amount of exactly zero. In the confirmation dialog,
    ''' No is the default button. On success the form closes; on failure the message is shown and
    ''' the list stays intact, so the user can try again.
    ''' </summary>
    Public Sub FinalizaPedido()
        Try
            If dtGridAtendente.Rows.Count = 0 Then
                MsgBox("Nenhum registro lançado,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            ElseIf Not IsNumeric(lblPendente.Text) Then
                MsgBox("Nenhum registro lançado,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            ElseIf CDec(lblPendente.Text) <> 0 Then
                MsgBox("Existe valor pendente a ser enviado,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtCodigoAtendente.Focus()
                Exit Sub
            End If

            If MsgBox("Você confirma a divisão?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                If IsNothing(comissao) = True Then
                    comissao = New cls_comissao
                End If
                ' Index 0 records the split as COMISSAO; any other index records it as REPIQUE.
                comissao.SetorComissao = IIf(optSelecao.SelectedIndex = 0, ComissaoSetor.COMISSAO, ComissaoSetor.REPIQUE)
                comissao.NumeroPedido = lblNumeroPedido.Text
                comissao.DtLancamento = dtGridAtendente
                Try
                    comissao.DivisaoComissao()
                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
                    VoltaTela()
                Catch ex As Exception
                    comissao = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End Try
                comissao = Nothing
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the first table row whose code matches the focused grid row; since GravaAtendente
    ''' refuses duplicate codes, at most one row can match. The order grid stays locked even if the
    ''' list becomes empty.
    ''' </summary>
    Public Sub ExcluiRegistroLancado()
        Try
            Dim rows As DataRow
            If grdViewAtendente.RowCount > 0 Then
                rows = grdViewAtendente.GetFocusedDataRow()
                If Not IsNothing(rows) Then
                    For i As Integer = 0 To dtGridAtendente.Rows.Count - 1
                        If dtGridAtendente.Rows(i).Item("Código").ToString = rows.Item("Código").ToString Then
                            dtGridAtendente.Rows(i).Delete()
                            Exit For
                        End If
                    Next
                    ' After rebinding the table, the totals are recalculated so that Lançado and
                    ' Pendente reflect the removal.
                    grdControlAtendente.DataSource = dtGridAtendente
                    grdViewAtendente.BestFitColumns()
                    CalculaLancamentoGrid()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The grid columns are created before CarregaPedidos binds data, and the final
    ''' SelecionaDadosGrid fills the labels from the first focused order.
    ''' </summary>
    Private Sub frm_comissao_divisao_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        NovoForm()
        NovoLancamentoAtendente()
        CriaEstruturaGrid()
        CarregaPedidos()
        SelecionaDadosGrid()
    End Sub

    ''' <summary>
    ''' F3 resets the form the same way as the Novo button, F5 finalizes, and Escape closes; nothing
    ''' happens while the form is disabled.
    ''' </summary>
    Private Sub frm_comissao_divisao_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.F3 Then
            NovoForm()
            NovoLancamentoAtendente()
            SelecionaDadosGrid()
        End If
        If e.KeyCode = Keys.F5 Then
            FinalizaPedido()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub

    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' Switching between the two order lists reloads them and discards any shares entered.
    ''' </summary>
    Private Sub optSelecao_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles optSelecao.SelectedIndexChanged
        CarregaPedidos()
    End Sub

    Private Sub txtCodigoAtendente_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoAtendente.KeyPress
        ' The typed character is replaced by what SomenteNumeros returns for this key event.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtValor_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtValor.KeyPress
        ' The typed character is replaced by what ValidaValorMonetarioDigitacao returns, given the
        ' key event and the current text.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtValor.Text)
    End Sub

    Private Sub txtValor_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtValor.KeyDown
        ' Enter in the value field adds the share, so keyboard entry runs code, value, Enter.
        If e.KeyCode = Keys.Enter Then GravaAtendente()
    End Sub

    Private Sub txtCodigoAtendente_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCodigoAtendente.EditValueChanged
        ' The name label is refreshed on every change, and GravaAtendente relies on it being
        ' filled.
        ConsultaOperador()
    End Sub

    ''' <summary>
    ''' Clicking the order grid reloads the labels from the focused order and empties the share
    ''' list.
    ''' </summary>
    Private Sub grdControlPedidos_Click(sender As System.Object, e As System.EventArgs) Handles grdControlPedidos.Click
        SelecionaDadosGrid()
    End Sub

    Private Sub grdControlPedidos_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlPedidos.KeyUp
        ' KeyUp runs after the arrow has moved the focus, so the labels follow the newly focused
        ' order.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then SelecionaDadosGrid()
    End Sub

    Private Sub grdControlPedidos_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlPedidos.KeyDown
        ' Enter on an order moves straight to attendant entry.
        If e.KeyCode = Keys.Enter Then txtCodigoAtendente.Focus()
    End Sub

    Private Sub btnNovo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoForm()
        NovoLancamentoAtendente()
        SelecionaDadosGrid()
    End Sub

    Private Sub btnGravar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        FinalizaPedido()
    End Sub

    Private Sub grdControlAtendente_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlAtendente.KeyDown
        ' Delete removes the focused share and recalculates the totals.
        If e.KeyCode = Keys.Delete Then ExcluiRegistroLancado()
    End Sub

End Class
