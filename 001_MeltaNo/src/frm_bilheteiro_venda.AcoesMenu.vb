' Handles the menu actions and keyboard flow of a box-office sale screen that sells service
' products. A numeric code typed in txtcodigo is looked up as a service product. Enter in txtqtd
' calls GravaServico, which passes the quantity to BilheteriaIncluiIngresso and then reloads the
' open order's items from gw_bilheteiro_venda into the grid of the selected tab. A numeric
' lblNumeroPedido caption marks an open order. Most menu actions refuse to run while a sale is
' open, and set FormPrincipalVendas to an action key before calling VerificaAcessoPerfil. Errors
' are sent to GravaErroGeral instead of being raised.
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraTab
Imports MeltaNo.mdlfuncoesgerais
Imports MeltaNo.MdlErroGeral
Imports MeltaNo.MdlLicenca

Partial Public Class frm_bilheteiro_venda
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the item list of the current order and its total from the database. The result is
    ''' bound to the grid of whichever tab is selected. When the caption is not numeric, an empty
    ''' six-column table and a zero total are bound, which clears the grid.
    ''' </summary>
    Private Sub CarregaIngressoVendido()
        Try
            Dim dthistorico As New DataTable
            Dim dtgrid As New DataTable

            ' The "Excluir" column has no data of its own and is filled with the row id, the same
            ' as the "id" column.
            dtgrid.Columns.Add("Excluir", GetType(Double))
            dtgrid.Columns.Add("id", GetType(Double))
            dtgrid.Columns.Add("Descrição", GetType(String))
            dtgrid.Columns.Add("V.Unitário", GetType(Double))
            dtgrid.Columns.Add("Qtd", GetType(Double))
            dtgrid.Columns.Add("Total", GetType(Double))

            Dim total As Double = 0

            If IsNumeric(lblNumeroPedido.Caption) = True Then
                ' Only rows that are not deleted (excluido=0) and not settled (baixa=0) are read.
                ' Sorting by id descending puts the newest item at row 0, and CancelaUltimoItem
                ' relies on that order.
                dthistorico = RealizaConecaoMysqlDinamicaDataTable("select * from gw_bilheteiro_venda where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & lblNumeroPedido.Caption & "' order by id desc", 1, 30, True)

                If dthistorico.Rows.Count > 0 Then
                    For i As Integer = 0 To dthistorico.Rows.Count - 1
                        dtgrid.Rows.Add(dthistorico.Rows(i).Item("id"), dthistorico.Rows(i).Item("id"), dthistorico.Rows(i).Item("descricao_produto"), dthistorico.Rows(i).Item("valor_unitario"), dthistorico.Rows(i).Item("qtd"), dthistorico.Rows(i).Item("total"))
                        ' The total is the sum of the stored row totals and is not recomputed from
                        ' unit price times quantity. For example, rows with totals 10 and 15.5
                        ' give 25.5, which is then formatted for the label.
                        total = total + CDbl(dthistorico.Rows(i).Item("total"))
                    Next
                End If
            End If

            ' Tab index 0 fills the Lancados grid and lbltotalvenda. Any other tab index fills the
            ' Servico grid and lbltotalservico.
            If tabvendas.SelectedTabPageIndex = 0 Then
                grdControlLancados.DataSource = dtgrid
                grdViewLancados.BestFitColumns()
                lbltotalvenda.Text = FormataMoedaBrasil2CasasDecimais(total)
            Else
                grdControlServico.DataSource = dtgrid
                grdViewServico.BestFitColumns()
                lbltotalservico.Text = FormataMoedaBrasil2CasasDecimais(total)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        RecebimentoIngresso()
    End Sub
    ''' <summary>
    ''' Opens the receipt dialog only when an order number exists and the grid of the active tab has
    ''' at least one row. Otherwise nothing happens and no message is shown.
    ''' </summary>
    Private Sub RecebimentoIngresso()
        Try
            If tabvendas.SelectedTabPageIndex = 0 Then

                If IsNumeric(lblNumeroPedido.Caption) = True And grdViewLancados.RowCount > 0 Then
                    ' FormBaseRecebimento is assigned before the modal dialog opens, so the value
                    ' is already in place while the dialog runs.
                    FormBaseRecebimento = ModuloVendaGeral
                    frm_vendas_recebimento.ShowDialog()
                End If
            Else
                If IsNumeric(lblNumeroPedido.Caption) = True And grdViewServico.RowCount > 0 Then
                    FormBaseRecebimento = ModuloVendaGeral
                    frm_vendas_recebimento.ShowDialog()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub grdControlLancados_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlLancados.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' An empty id is passed here. CancelaUltimoItem passes a specific id instead.
            ExcluirIngresso("")
        End If
    End Sub
    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        CancelaUltimoItem()
    End Sub
    ''' <summary>
    ''' Removes the most recently added item. Row 0 holds the highest id because
    ''' CarregaIngressoVendido loads the rows in descending id order.
    ''' </summary>
    Private Sub CancelaUltimoItem()
        Try
            If IsNumeric(lblNumeroPedido.Caption) = True Then
                If grdViewLancados.RowCount > 0 Or grdViewServico.RowCount > 0 Then
                    Dim iditem As String = ""

                    If tabvendas.SelectedTabPageIndex = 0 Then
                        ' GetRowCellValue returns an Object, which is converted implicitly to
                        ' String here.
                        iditem = grdViewLancados.GetRowCellValue(0, "id")
                    Else
                        iditem = grdViewServico.GetRowCellValue(0, "id")
                    End If

                    ExcluirIngresso(iditem)
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        AbreGavetaDinheiro()
    End Sub
    ''' <summary>
    ''' Does nothing when any of the three module flags equals "1". Otherwise it sends the
    ''' drawer-open command to the ECF and shows EcfMensagemErroRetorno when that command returns
    ''' False.
    ''' </summary>
    Private Sub AbreGavetaDinheiro()
        Try
            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Then
                Exit Sub
            End If

            If EcfAbreGaveta() = False Then
                MsgBox("Ocorreu um erro no comando para abrir o ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem5_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Calculadora()
    End Sub

    Private Sub Calculadora()
        Try
            ' The Using block disposes of the calculator form once its modal dialog closes, so
            ' each click creates a new instance.
            Using frmformcalc As New frm_calculadora
                frmformcalc.ShowDialog()
            End Using
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem6_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        VisualizarCupons()
    End Sub
    ''' <summary>
    ''' Shares its pattern with the other cash-register actions below. The action is blocked while a
    ''' sale is open, FormPrincipalVendas is set to the action key, and only then is
    ''' VerificaAcessoPerfil called with just the operator's profile.
    ''' </summary>
    Private Sub VisualizarCupons()
        Try
            If ExisteVendaAberta() = True Then Exit Sub

            FormPrincipalVendas = "visualizar_cupons"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = False Then Exit Sub

            Dim Formulario As frm_visualizar_cupom

            Formulario = New frm_visualizar_cupom

            Formulario.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem7_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        TrocoExtra()
    End Sub

    Private Sub TrocoExtra()
        Try
            If ExisteVendaAberta() = True Then Exit Sub

            FormPrincipalVendas = "incluir_troco"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = False Then Exit Sub

            ' frm_controle_troco is opened through its default form instance, not a new object,
            ' unlike the coupon viewer above.
            frm_controle_troco.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem8_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        FechamentoCaixa()
    End Sub

    Private Sub FechamentoCaixa()
        Try
            If ExisteVendaAberta() = True Then Exit Sub

            FormPrincipalVendas = "fechamento_caixa"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = False Then Exit Sub

            frm_fechamento_caixa.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem10_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        ReimprimirFechamento()
    End Sub

    Private Sub ReimprimirFechamento()
        Try

            If ExisteVendaAberta() = True Then Exit Sub

            FormPrincipalVendas = "reimprimir_fechamento"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = False Then Exit Sub

            frm_fechamento_reimprimir.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem9_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        PagamentoRetirada()
    End Sub

    Private Sub PagamentoRetirada()
        Try
            If ExisteVendaAberta() = True Then Exit Sub

            FormPrincipalVendas = "realizar_retirada"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = False Then Exit Sub

            frm_pagamento_retirada.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem11_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        FinalizaSistema()
    End Sub
    ''' <summary>
    ''' Asks for confirmation, with No as the default button. When the emitter model is "ECF", it
    ''' deactivates the ECF before End, because End stops the process at once. When an exception is
    ''' caught, the function returns False, the default value of a Boolean.
    ''' </summary>
    Private Function FinalizaSistema() As Boolean
        Try
            If ExisteVendaAberta() = True Then
                Return False
            End If

            If MsgBox("Você deseja realmente finalizar o sistema?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                If ModeloEmissorCupomFiscal = "ECF" Then
                    EcfDesativar()
                End If
                End
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function
    ''' <summary>
    ''' Treats a sale as open when the order caption is numeric or the Lancados grid has rows. The
    ''' message is shown here, so callers only need to exit. When an exception is caught, the
    ''' function returns False and the caller's action goes ahead.
    ''' </summary>
    Private Function ExisteVendaAberta() As Boolean
        Try
            If IsNumeric(lblNumeroPedido.Caption) = True Or grdViewLancados.RowCount > 0 Then
                MsgBox("Primeiro finalize a venda,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function
    Private Sub grdControlShow_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlShow.KeyDown

        ' Enter reloads the show's dates and moves focus to the dates grid, but only if that grid
        ' has rows.
        If e.KeyCode = Keys.Enter Then
            CarregaDiasShow()
            If grdViewDatas.RowCount > 0 Then
                grdViewDatas.Focus()
            End If
        End If

        ' Up and Down also reload the dates, keeping the dates grid in step with the show row the
        ' user moves to.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            CarregaDiasShow()
        End If

    End Sub
    ''' <summary>
    ''' Uses the same key handling as the show grid, one level down. Enter loads the charges for the
    ''' selected date and focuses their grid, and arrow keys reload the charges.
    ''' </summary>
    Private Sub grdControlDatas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlDatas.KeyDown
        If e.KeyCode = Keys.Enter Then
            CarregaCobrancaGrid()
            If grdViewCobranca.RowCount > 0 Then
                grdViewCobranca.Focus()
            End If
        End If

        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            CarregaCobrancaGrid()
        End If
    End Sub
    Private Sub BarButtonItem12_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        TefAdmmForm()
    End Sub
    ''' <summary>
    ''' Unlike the other cash-register actions, this one runs without the open-sale check. It only
    ''' sets the "tef_adm" key and checks the profile before calling TefOperacoes with "ADM".
    ''' </summary>
    Private Sub TefAdmmForm()
        Try
            FormPrincipalVendas = "tef_adm"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = False Then Exit Sub

            TefOperacoes("ADM", "")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem13_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        TefFormAvulso()
    End Sub
    ''' <summary>
    ''' Opens the standalone TEF form with no open-sale check and no profile check.
    ''' </summary>
    Private Sub TefFormAvulso()
        Try

            frm_tef_avulso.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub tmrhora_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrhora.Tick
        Try

            ' The current date and time are converted implicitly to text. Exceptions are
            ' swallowed, so a failed tick is neither logged nor shown.
            lblhora.Caption = Date.Now

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The code box is highlighted yellow while it has focus and returns to white on LostFocus.
    ''' </summary>
    Private Sub txtcodigo_GotFocus(sender As Object, e As EventArgs) Handles txtcodigo.GotFocus
        txtcodigo.BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' Enter with a numeric code moves to the quantity field. With any other text it opens the
    ''' receipt, if the Servico grid has rows. In practice that other text is usually an empty box,
    ''' because ConsultaProduto clears non-numeric input as it is typed.
    ''' </summary>
    Private Sub txtcodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcodigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IsNumeric(txtcodigo.Text) = True Then
                txtqtd.Focus()
            Else
                If grdViewServico.RowCount > 0 Then
                    RecebimentoIngresso()
                End If
            End If
        End If
    End Sub

    Private Sub txtcodigo_LostFocus(sender As Object, e As EventArgs) Handles txtcodigo.LostFocus
        txtcodigo.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' The product lookup runs on every text change, so typing a code causes one query per
    ''' keystroke.
    ''' </summary>
    Private Sub txtcodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcodigo.TextChanged
        ConsultaProduto()
    End Sub

    ''' <summary>
    ''' Handles three cases for the code box. Empty text clears the product labels. Numeric text
    ''' looks up a visible, non-deleted service product (servico=1) of the current store. Any other
    ''' text becomes the criterion of the general search dialog.
    ''' </summary>
    Private Sub ConsultaProduto()
        Try
            If txtcodigo.Text = "" Then
                lbldescricao.Text = ""
                lblund.Text = ""
                lblunitario.Text = ""
                txtqtd.Text = ""
                Exit Sub
            End If

            Dim dtproduto As DataTable

            If IsNumeric(txtcodigo.Text) = True Then
                dtproduto = New DataTable

                dtproduto = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto  where excluido=0 and idloja='" & Idloja & "' and codigo='" & txtcodigo.Text & "' and nao_visualizar=0 and servico=1", 1, 30, True)

                ' When the code does not match, the labels are blanked. An empty lbldescricao is
                ' what GravaServico and txtqtd_GotFocus later treat as "no product".
                If dtproduto.Rows.Count > 0 Then
                    lbldescricao.Text = dtproduto.Rows(0).Item("descricao")
                    lblund.Text = dtproduto.Rows(0).Item("und_venda")
                    lblunitario.Text = FormataMoedaBrasil2CasasDecimais(dtproduto.Rows(0).Item("valor_venda"))
                    txtqtd.Text = ""
                Else
                    lbldescricao.Text = ""
                    lblund.Text = ""
                    lblunitario.Text = ""
                    txtqtd.Text = ""
                End If
            Else
                ' A lone "/", "-", "*", "." or "+" is cleared without opening the search dialog.
                If txtcodigo.Text = "/" Or txtcodigo.Text = "-" Or txtcodigo.Text = "*" Or txtcodigo.Text = "." Or txtcodigo.Text = "+" Then
                    txtcodigo.Text = ""
                    Exit Sub
                End If

                ' The code box stays disabled while the search dialog is open and is enabled again
                ' after the dialog closes.
                txtcodigo.Enabled = False

                FormPrincipalVendas = "VENDA SERVICO BILHETERIA"
                FormTecladoVirtual = "VENDA SERVICO BILHETERIA"

                frm_procura_geral.txtcriterio.Text = txtcodigo.Text
                ' Clearing the text raises TextChanged again, which re-enters this method through
                ' its empty-text branch and blanks the labels before the dialog opens.
                txtcodigo.Text = ""

                frm_procura_geral.ShowDialog()

                ' FormTecladoVirtual is reset after the dialog closes, but FormPrincipalVendas
                ' keeps the "VENDA SERVICO BILHETERIA" key.
                FormTecladoVirtual = ""

                txtcodigo.Enabled = True

                ' Reads the code box again after the dialog closes. A numeric code with a
                ' description found moves focus to the quantity field, and any other result moves
                ' it back to the code box.
                If IsNumeric(txtcodigo.Text) = True And lbldescricao.Text <> "" Then
                    txtqtd.Focus()
                Else
                    txtcodigo.Focus()
                End If

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub txtqtd_GotFocus(sender As Object, e As EventArgs) Handles txtqtd.GotFocus
        txtqtd.BackColor = Color.Yellow

        ' Sends focus back to the code box when no valid product is loaded, so a quantity cannot
        ' be typed without a product.
        If IsNumeric(txtcodigo.Text) = False Or lbldescricao.Text = "" Then
            txtcodigo.Focus()
        End If

    End Sub
    Private Sub txtqtd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtqtd.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaServico()
        End If
    End Sub
    ''' <summary>
    ''' Records one item. It first requires a numeric code and a product description. A quantity
    ''' that is not numeric, such as an empty box, becomes "1" before the quantity text is passed to
    ''' BilheteriaIncluiIngresso.
    ''' </summary>
    Private Sub GravaServico()
        Try

            If IsNumeric(txtcodigo.Text) = False Then
                MsgBox("Necessário informar o código,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtcodigo.Focus()
                Exit Sub
            End If

            If lbldescricao.Text = "" Then
                MsgBox("Necessário informar o código,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtcodigo.Focus()
                Exit Sub
            End If

            If IsNumeric(txtqtd.Text) = False Then
                txtqtd.Text = "1"
            End If

            BilheteriaIncluiIngresso(txtqtd.Text)

            ' The grid and total are reloaded right after the insert, so the new item shows at the
            ' top of the grid.
            CarregaIngressoVendido()

            ' Clearing the code box re-enters ConsultaProduto through TextChanged, and its empty
            ' branch blanks the labels again.
            txtcodigo.Text = ""
            lbldescricao.Text = ""
            lblund.Text = ""
            lblunitario.Text = ""
            txtqtd.Text = ""

            txtcodigo.Focus()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub txtqtd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtqtd.KeyPress
        ' SomenteNumeros receives the whole key event, and its result replaces the typed
        ' character.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtqtd_LostFocus(sender As Object, e As EventArgs) Handles txtqtd.LostFocus
        txtqtd.BackColor = Color.White
    End Sub
    Private Sub txtqtd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtqtd.TextChanged
        ' Text that is not numeric is cleared. The assignment raises TextChanged once more, so
        ' CalculaSubTotal runs again with an empty quantity.
        If IsNumeric(txtqtd.Text) = False Then
            txtqtd.Text = ""
        End If

        CalculaSubTotal()
    End Sub

    ''' <summary>
    ''' Computes the subtotal as the unit price label times the quantity. Either value stays 0 when
    ''' its text is not numeric. For example, a quantity of 3 and a unit price of 12.5 give 37.5,
    ''' while an empty quantity gives 0.
    ''' </summary>
    Private Sub CalculaSubTotal()
        Try

            Dim qtd As Double = 0
            Dim unitario As Double = 0
            Dim subtotal As Double = 0

            If IsNumeric(txtqtd.Text) = True Then
                ' The text is converted implicitly to Double. This is safe only because IsNumeric
                ' was checked just before.
                qtd = txtqtd.Text
            End If

            If IsNumeric(lblunitario.Text) = True Then
                ' lblunitario holds currency-formatted text. If IsNumeric rejects that format, the
                ' unit price stays 0 and the subtotal shows zero.
                unitario = lblunitario.Text
            End If

            subtotal = unitario * qtd

            lblsubtotal.Text = FormataMoedaBrasil2CasasDecimais(subtotal)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub grdControlServico_Click(sender As Object, e As EventArgs) Handles grdControlServico.Click

    End Sub
    Private Sub grdControlServico_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlServico.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluirIngresso("")
        End If
    End Sub
    ''' <summary>
    ''' SelecaoTabVendas decides whether the tab change is cancelled. Its first argument is True
    ''' only for page 0, and its second argument is always True. A negative page index never cancels
    ''' the change. Exceptions are swallowed, which leaves e.Cancel unchanged.
    ''' </summary>
    Private Sub tabvendas_Selecting(sender As Object, e As DevExpress.XtraTab.TabPageCancelEventArgs) Handles tabvendas.Selecting
        Try
            If e.PageIndex >= 0 Then
                e.Cancel = SelecaoTabVendas(IIf(e.PageIndex = 0, True, False), True)
            Else
                e.Cancel = False
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
