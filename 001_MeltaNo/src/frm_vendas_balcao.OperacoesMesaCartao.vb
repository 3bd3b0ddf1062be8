' Connects ribbon buttons, grids, text boxes and timers on the sales form to counter, table and
' card sale operations. Most ribbon actions first call ExisteVendaAberta and stop if it returns
' true. The guarded ones then set FormPrincipalVendas to an operation key, call
' VerificaAcessoPerfil, and open a modal dialog. Shared state decides which path runs:
' ModuloVendaGeral, MesaCartaoInformadoTeclado and lblnumeropedido. The typed table or card number
' is checked when txtcartao loses focus and then used to reload the sold items. Clicking a
' category loads its products, clicking a product records a sale item, and scrolling updates the
' paging arrows.
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Windows
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Layout.Events
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Layout.ViewInfo

Partial Public Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BarButtonItem9_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        AlteracaoQtd()
    End Sub


    Private Sub BarButtonItem10_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        FinalizaSistema()
    End Sub

    Private Sub CheckButton3_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click

    End Sub

    Private Sub btnbaixoprodutos_CheckedChanged(sender As Object, e As EventArgs) Handles btnbaixoprodutos.CheckedChanged

    End Sub



    ''' <summary>
    ''' Resets ContadorCategoria to 1 and then loads the products of the focused category's SubGrupo
    ''' value. Nothing is loaded when the category view has no rows or no row is focused.
    ''' </summary>
    Private Sub CarregaProdutos()
        Try
            ContadorCategoria = 1
            If layViewCategoria.RowCount > 0 Then
                Dim row As DataRow = layViewCategoria.GetFocusedDataRow()
                If Not IsNothing(row) Then
                    CarregaProdutosCategoria(row("SubGrupo").ToString())
                End If
            End If
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub grdControlCategoria_Click(sender As Object, e As EventArgs) Handles grdControlCategoria.Click
        CarregaProdutos()
    End Sub

    ''' <summary>
    ''' Runs on every scroll of the product cards and sets which paging arrows can be clicked. The
    ''' last-page index is computed from totalPorPaginaProdutos, while the current page is computed
    ''' from the cards actually visible. Any exception leaves both arrows as they were.
    ''' </summary>
    Private Sub layViewProdutos_VisibleRecordIndexChanged(sender As Object, e As LayoutViewVisibleRecordIndexChangedEventArgs) Handles layViewProdutos.VisibleRecordIndexChanged
        Try
            Dim TotalRegistros As Integer
            Dim ItensNaTela As Integer
            TotalRegistros = layViewProdutos.RowCount
            ItensNaTela = TryCast(layViewProdutos.GetViewInfo, LayoutViewInfo).VisibleCards.Count
            ' This is the index of the last page: with 25 products and 10 per page it gives 2;
            ' with 35 it gives 3. If totalPorPaginaProdutos is 0, the division throws, the empty
            ' Catch swallows it, and the arrow buttons keep their previous state.
            Dim rowCount As Integer = (TotalRegistros - 1) \ totalPorPaginaProdutos

            Dim rowindex As Integer = e.PrevVisibleRecordIndex
            Dim newrowindex As Integer = e.VisibleRecordIndex
            Dim total As Integer = layViewProdutos.RowCount
            ' VB "/" divides as Double and rounds half to even: first visible record 12 with 6 cards on screen gives page
            ' 2. A layout showing no cards divides by zero and falls into the silent Catch.
            Dim posicao As Integer = newrowindex / ItensNaTela




            ' With 25 products and 10 per page, rowCount is 2. Page 2 disables the down arrow,
            ' page 0 disables the up arrow, and page 1 enables both. When everything fits on one
            ' page, for example 8 products gives (8-1)\10 = 0, page 0 already meets ">= 0", so the
            ' first branch wins: down is disabled and up is enabled.
            If posicao >= rowCount Then
                btnbaixoprodutos.Enabled = False
                btncimaprodutos.Enabled = True

            Else
                If posicao = 0 Then
                    btnbaixoprodutos.Enabled = True
                    btncimaprodutos.Enabled = False
                Else
                    btnbaixoprodutos.Enabled = True
                    btncimaprodutos.Enabled = True
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Copies the focused card's Código into txtcodigo and then calls GravaProdutoVenda. Because
    ''' the box is filled first, GravaProdutoVenda runs with txtcodigo already holding the clicked
    ''' product. An empty view or an unfocused card does nothing.
    ''' </summary>
    Private Sub ObterProdutoGrid()
        Try
            If layViewProdutos.RowCount > 0 Then
                Dim row As DataRow = layViewProdutos.GetFocusedDataRow()
                If Not IsNothing(row) Then
                    txtcodigo.Text = row("Código").ToString()
                    GravaProdutoVenda()
                End If
            End If
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub grdControlProdutos_Click(sender As Object, e As EventArgs) Handles grdControlProdutos.Click
        ObterProdutoGrid()
    End Sub

    Private Sub tmrhora_Tick(sender As Object, e As EventArgs) Handles tmrhora.Tick
        Try
            ' Builds day/month/year hours:minutes:seconds by hand. Every part except the year is
            ' padded to two digits.
            lblhora.Caption = DateTime.Now.Day.ToString("00") & "/" & DateTime.Now.Month.ToString("00") & "/" & DateTime.Now.Year & " " & DateTime.Now.Hour.ToString("00") & ":" & DateTime.Now.Minute.ToString("00") & ":" & DateTime.Now.Second.ToString("00")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MontaCombo()
        Try
            frm_combo.ShowDialog()
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Decides whether pizza assembly may start, then opens frm_pizza. When TelasDesabilitarCodigo
    ''' is "0" and no numeric table or card was typed, the mode is forced to BALCAO. The next check
    ''' then refuses counter pizzas while the card or table launching module is on.
    ''' </summary>
    Private Sub MontaPizza()
        Try
            If TelasDesabilitarCodigo = "0" Then
                If Not IsNumeric(MesaCartaoInformadoTeclado) Then
                    ModuloVendaGeral = "BALCAO"
                End If
            End If

            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Then
                If ModuloVendaGeral = "BALCAO" Then
                   Exit Sub
                End If
            End If
            ' In CARTAO or MESA mode, a missing or non-positive number, such as "" or "0", resets
            ' the screen through NovaVenda(False, True) and aborts.
            If ModuloVendaGeral = "CARTAO" Or ModuloVendaGeral = "MESA" Then
                If Not IsNumeric(MesaCartaoInformadoTeclado) Then
                    NovaVenda(False, True)
                    Exit Sub
                Else
                    If CDbl(MesaCartaoInformadoTeclado) <= 0 Then
                        NovaVenda(False, True)
                        Exit Sub
                    End If
                End If
            End If


            ' Keeps running only while RibbonPageGroup25 is visible, so hiding that ribbon group
            ' also blocks this path.
            If RibbonPageGroup25.Visible = False Then
                Exit Sub
            End If
            ' A caption that is not numeric means no order number exists yet, so one is generated
            ' before the dialog opens.
            If Not IsNumeric(lblnumeropedido.Caption) Then
                lblnumeropedido.Caption = GeraNumeroCupomVenda()
            End If
            ' Stops when a frm_pizza is already open, so a second copy is not shown.
            If Application.OpenForms.OfType(Of frm_pizza).Count > 0 Then
                Exit Sub
            Else
                If Not IsNothing((frm_pizza)) Then
                End If
                frm_pizza.ShowDialog()
                ' Reloads the sold items after the modal dialog returns, so the grid reflects what
                ' was recorded while it was open.
                CarregaProdutosVendidos()
            End If
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub



    Private Sub btnpizza_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnpizza.ItemClick
        MontaPizza()

    End Sub

    Private Sub btnmais_CheckedChanged(sender As Object, e As EventArgs) Handles btnmais.CheckedChanged

    End Sub

    ''' <summary>
    ''' Chooses the mode before showing the map. Card flags are checked first, then table flags, and
    ''' DELIVERY is the fallback. With both card and table modules on, CARTAO wins.
    ''' </summary>
    Private Sub CarregaMapa()
        Try
            If ExisteVendaAberta() Then : Exit Sub : End If
            If ModuloCartao = "1" Or ModuloCartaoLancamento = "1" Then
                ModuloVendaGeral = "CARTAO"
            Else
                If ModuloMesaLancamento = "1" Or ModuloMesaLicencao = "1" Then
                    ModuloVendaGeral = "MESA"
                Else
                    ModuloVendaGeral = "DELIVERY"
                End If
            End If

            frm_mapa.ShowDialog()
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        CarregaMapa()
    End Sub


    Private Sub BarButtonItem16_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        MenuFiscal()
    End Sub

    ''' <summary>
    ''' Closes the current table or card. The request is refused when items are in GridView1 but
    ''' lytViewCartao is empty, that is, when the sale is not yet finalized. Exit Try jumps past End
    ''' Try to the end of the method.
    ''' </summary>
    Private Sub FechaConta(ByVal ContaSemServico As Boolean)

        Try
            If lytViewCartao.RowCount <= 0 And GridView1.RowCount > 0 Then
                MsgBox("Finalize a venda primeiro,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Try
            End If
            ' Stores the service choice in a shared field before frm_fechar_conta opens, so the
            ' dialog can read it.
            FechaContaSemServico = ContaSemServico
            ' When card rows exist and an order number is present, the counter order is finalized
            ' and printed before the closing dialog opens.
            If lytViewCartao.RowCount > 0 Then
                If IsNumeric(lblnumeropedido.Caption) Then
                    VendasFinalizaPedido(lblnumeropedido.Caption)
                    VendasImpressoesBalcao(lblnumeropedido.Caption)
                End If
            End If
            frm_fechar_conta.ShowDialog()
            ' After the dialog, checks whether the table or card was closed. The keyboard-entered
            ' number takes priority over txtcartao. When it is closed, the total is zeroed and a
            ' new sale starts.
            If IsNumeric(txtcartao.Text) Or IsNumeric(MesaCartaoInformadoTeclado) Then
                If IsNumeric(MesaCartaoInformadoTeclado) Then
                    Dim Estafechada As Boolean = VendasMesaEstaFechada(VendasObterNumeroPedidoMesaCartao(MesaCartaoInformadoTeclado, False), True)
                    If Estafechada = True Then
                        lbltotal.Text = "0,00"
                        NovaVenda(False, False)
                    End If
                Else
                    Dim Estafechada As Boolean = VendasMesaEstaFechada(VendasObterNumeroPedidoMesaCartao(txtcartao.Text, False), True)
                    If Estafechada = True Then
                        lbltotal.Text = "0,00"
                        NovaVenda(False, False)
                    End If
                End If
            End If
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub BarButtonItem18_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        FechaConta(False)
    End Sub

    ''' <summary>
    ''' Differs from BarButtonItem18 only by passing True, which sets FechaContaSemServico.
    ''' </summary>
    Private Sub BarButtonItem19_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem19.ItemClick
        FechaConta(True)
    End Sub

    ''' <summary>
    ''' Unlike the sibling actions, any exception here is discarded without being logged.
    ''' </summary>
    Private Sub AgruparCartaoMesa()
        Try
            If ExisteVendaAberta() Then : Exit Sub : End If
            frm_agrupar.ShowDialog()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnagrupar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnagrupar.ItemClick
        AgruparCartaoMesa()
    End Sub

    Private Sub BarButtonItem20_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem20.ItemClick
        DesagrupaCartao()
    End Sub


    Private Sub DesbloquearLancamento()
        Try
            If ExisteVendaAberta() Then : Exit Sub : End If
            frm_desbloquear_lancamento.ShowDialog()
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    Private Sub BarButtonItem21_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem21.ItemClick
        DesbloquearLancamento()
    End Sub


    ''' <summary>
    ''' Has no Try block, so an exception propagates to the ribbon click. In every guarded action of
    ''' this form, the FormPrincipalVendas key is assigned just before VerificaAcessoPerfil; keep
    ''' that order when adding actions.
    ''' </summary>
    Private Sub BloquearDesbloquear()
        If ExisteVendaAberta() Then : Exit Sub : End If
        FormPrincipalVendas = "cartao_bloqueio"
        If VerificaAcessoPerfil(PerfildoOperadorLogado) = False Then : Exit Sub : End If

        frm_cartao_bloquear.ShowDialog()
    End Sub
    Private Sub BarButtonItem22_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        BloquearDesbloquear()
    End Sub


    ''' <summary>
    ''' Does nothing while RibbonPageGroup35 is hidden, so that group's visibility also gates
    ''' transfers.
    ''' </summary>
    Private Sub TransFerenciaMesaCartao()
        Try
            If RibbonPageGroup35.Visible = False Then
                Exit Sub
            End If
            If ExisteVendaAberta() Then : Exit Sub : End If
            FormPrincipalVendas = "transferencia_mesa"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = False Then : Exit Sub : End If

            frm_transferencia.ShowDialog()
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem23_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem23.ItemClick
        TransFerenciaMesaCartao()
    End Sub


    Private Sub grdControlProdutos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyDown


    End Sub

    Private Sub ComissoesControle()
        Try
            If ExisteVendaAberta() Then : Exit Sub : End If
            FormPrincipalVendas = "visualizar_comissao"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = False Then : Exit Sub : End If
            frm_comissoescontrole.ShowDialog()
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub BarButtonItem24_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem24.ItemClick
        ComissoesControle()
    End Sub


    ''' <summary>
    ''' Deletes launched items from a table or card. It needs sold items, card rows and a numeric
    ''' table or card number. Finalized movements are looked up in gw_mov_mesas through a non-empty
    ''' condition from PreparaSqlCartaoAgrupado, or otherwise by store and table with escaped
    ''' values. The dialog opens only when at least one such id is found.
    ''' </summary>
    Private Sub ExcluirProdutosLancados()
        Try
            If GridView1.RowCount > 0 And lytViewCartao.RowCount > 0 And IsNumeric(MesaCartaoInformadoTeclado) Then
                Dim DatatableLocal As New DataTable
                Dim Cartao = PreparaSqlCartaoAgrupado(MesaCartaoInformadoTeclado, " and finalizado=1")
                If Not Cartao = "" Then
                    DatatableLocal = RealizaConecaoMysqlDinamicaDataTable("select id from gw_mov_mesas where " & Cartao, 1, 30, True)
                Else
                    DatatableLocal = RealizaConecaoMysqlDinamicaDataTable("select id from gw_mov_mesas where excluido=0 and baixa=0 and finalizado=1 and idloja='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Idloja & "") & "' and mesa='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(MesaCartaoInformadoTeclado & "") & "'", 1, 30, True)
                End If
                If DatatableLocal.Rows.Count > 0 Then
                    FormPrincipalVendas = "excluir_produto_venda"
                    If VerificaAcessoPerfil(PerfildoOperadorLogado) = False Then : Exit Try : End If
                    ' Sets the whole-card cancellation flags and the password flag before the
                    ' dialog opens, and restores them afterwards. Later dialogs therefore start
                    ' from CancelamentoTodoCartao False and baixa "0".
                    CancelamentoTodoCartao = True
                    CancelamentoTodoCartaoBaixa = "0"
                    autorizacaoSenha = False
                    ' Re-enables the dialog form if an earlier use left it disabled, so it can
                    ' accept input.
                    If frm_visualiza_cupom_excluir.Enabled = False Then
                        frm_visualiza_cupom_excluir.Enabled = True
                    End If

                    frm_visualiza_cupom_excluir.ShowDialog()
                    autorizacaoSenha = False
                    CancelamentoTodoCartao = False
                    CancelamentoTodoCartaoBaixa = "0"
                    CarregaProdutosVendidos()
                    ' Refreshes the sold items and then starts a new sale with both arguments
                    ' True.
                    NovaVenda(True, True)
                End If

            End If
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem25_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem25.ItemClick
        ExcluirProdutosLancados()
    End Sub

    Private Sub MobileEnvioMensagem()
        Try
            If ExisteVendaAberta() Then : Exit Sub : End If
            frm_mobile_msg.ShowDialog()
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem26_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem26.ItemClick
        MobileEnvioMensagem()
    End Sub

    Private Sub BarButtonItem27_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem27.ItemClick
        MenuFiscal()
    End Sub


    Private Sub ControleGwFast()
        Try
            If ExisteVendaAberta() Then : Exit Sub : End If
            FormPrincipalVendas = "controle_poswifi"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = False Then : Exit Sub : End If
            frm_gw_fast.ShowDialog()
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem28_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem28.ItemClick
        ControleGwFast()
    End Sub


    ''' <summary>
    ''' Ctrl+M opens the module selector. Enter is turned into Tab, which moves focus away and fires
    ''' the LostFocus check on the number.
    ''' </summary>
    Private Sub txtcartao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtcartao.KeyDown
        If e.KeyCode = Keys.M AndAlso e.Modifiers = Keys.Control Then
            Try
                ModulosSistemaVendas()
            Catch ex As Exception
            End Try
        End If

        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

    End Sub
    Private Sub txtcartao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtcartao.KeyPress
        ' Replaces each typed character with what SomenteNumeros returns.
        e.KeyChar = SomenteNumeros(e)
    End Sub


    ''' <summary>
    ''' Clears the box whenever its content is not numeric, which also covers edits that KeyPress
    ''' filtering does not see, such as pasting.
    ''' </summary>
    Private Sub txtatendente_EditValueChanged(sender As Object, e As EventArgs) Handles txtatendente.EditValueChanged
        If Not IsNumeric(txtatendente.Text) Then
            txtatendente.Text = ""
        End If
    End Sub

    Private Sub txtatendente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtatendente.KeyDown
        If e.KeyCode = Keys.M AndAlso e.Modifiers = Keys.Control Then
            Try
                ModulosSistemaVendas()
            Catch ex As Exception
            End Try
        End If

        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

    End Sub
    Private Sub txtatendente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtatendente.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Validates the typed table or card number. For example, "0" shows an error, resets the screen
    ''' and returns focus to the box. "12" becomes MesaCartaoInformadoTeclado and reloads that
    ''' table's items. Non-numeric text, including an empty box, leaves everything as it was.
    ''' </summary>
    Private Sub txtcartao_LostFocus(sender As Object, e As EventArgs) Handles txtcartao.LostFocus
        Try
            If IsNumeric(txtcartao.Text) Then
                If CDbl(txtcartao.Text) <= 0 Then
                    MsgBox("Numero Inválido!", MsgBoxStyle.Critical, "Cydarel")
                    NovaVenda(False, True)
                    txtcartao.Focus()
                    Exit Try
                End If

                MesaCartaoInformadoTeclado = txtcartao.Text
                CarregaProdutosVendidos()
            End If

        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try


    End Sub


    ''' <summary>
    ''' Ctrl+M opens the module selector, and Delete removes the focused sold item by its id column.
    ''' Delete errors are shown to the operator instead of being logged.
    ''' </summary>
    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown

        If e.KeyCode = Keys.M AndAlso e.Modifiers = Keys.Control Then
            Try
                ModulosSistemaVendas()
            Catch ex As Exception
            End Try
        End If


        If e.KeyCode = Keys.Delete Then
            Try
                If GridView1.RowCount > 0 Then
                    Dim dr As DataRow = GridView1.GetFocusedDataRow()
                    If Not IsNothing(dr) Then
                        ExcluirProdutoBalcao(dr("id").ToString())
                    End If
                End If
            Catch ex As Exception
                MsgBox("Erro ao selecionar o item:" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Each tick starts ResumoVendas on a new thread, off the UI thread. Start returns at once, so
    ''' the timer is re-enabled before that work has finished.
    ''' </summary>
    Private Sub tmratualizastatus_Tick(sender As Object, e As EventArgs) Handles tmratualizastatus.Tick
        Try
            tmratualizastatus.Enabled = False

            Dim t As New Threading.Thread(AddressOf ResumoVendas)
            t.Start()

            tmratualizastatus.Enabled = True
        Catch ex As Exception
        End Try
    End Sub


End Class
