' Implements the quantity and payment side of a counter sales form: typing and validating the item
' quantity, an on-screen keypad and plus/minus buttons that edit a default quantity label, a
' product observation dialog, and the payment and discount entry points. Quantity text flows from
' txtqtd through key filtering into CalculaProdutoQtd, which refreshes the item subtotal, and
' Enter hands off to GravaProdutoVenda. The payment paths share module-level state: launch-mode
' flags that block payment, ModuloVendaGeral choosing between counter, table and card flows, and
' tag variables such as FormBaseRecebimento that are assigned before a modal dialog is shown and
' cleared after it returns.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Variaveis"

#End Region


    ''' <summary>
    ''' Resets the observation state, picks a product code, and copies that product's group and
    ''' subgroup into ConfiguracaoSistema.Observacao before the observation dialog opens modally;
    ''' group and subgroup stay empty when no positive code is found.
    ''' </summary>
    Private Sub AbreObservacao()
        Try
            StrObsProdutoLancamento = ""
            IdCodigoObservacao = ""
            cadastroProduto = New cls_cadastro_produtos

            ConfiguracaoSistema.Observacao.Grupo = ""
            ConfiguracaoSistema.Observacao.SubGrupo = ""

            ' A numeric code typed in txtcodigo takes priority over the grid selection, and in
            ' that case no row id is kept.
            If IsNumeric(txtcodigo.Text) Then
                IdCodigoObservacao = ""
                cadastroProduto.CodigoProduto = CDbl(txtcodigo.Text)
            Else
                ' With no typed code, the focused grid row supplies both the row id and the
                ' product code; nothing is read from the grid when it has no rows.
                If GridView1.DataRowCount > 0 Then
                    Dim Dr As DataRow = GridView1.GetFocusedDataRow

                    IdCodigoObservacao = Dr.Item("id").ToString
                    cadastroProduto.CodigoProduto = CDbl(Dr.Item("Código").ToString)

                End If
            End If

            ' The product is loaded for the current store only for a positive code, so the group
            ' fields are filled only when a real product was identified.
            If cadastroProduto.CodigoProduto > 0 Then
                cadastroProduto.IdLojaCadastro = CInt(Idloja)
                cadastroProduto.CarregaVariaveisProduto()
                ConfiguracaoSistema.Observacao.Grupo = cadastroProduto.Grupo
                ConfiguracaoSistema.Observacao.SubGrupo = cadastroProduto.SubGrupo
            End If

            cadastroProduto = Nothing

            ' Both tag variables are set to the same value before ShowDialog, so they are already
            ' in place when the observation dialog opens.
            FormularioSolicitadoPadrao = "VENDA BALCAO OBS"
            FormTecladoVirtual = "VENDA BALCAO OBS"

            frm_observacao.ShowDialog()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Ctrl+M opens the sales modules with any error ignored, and Enter records the current item.
    ''' </summary>
    Private Sub txtqtd_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtqtd.KeyDown

        If e.KeyCode = Keys.M AndAlso e.Modifiers = Keys.Control Then


            Try
                ModulosSistemaVendas()
            Catch ex As Exception

            End Try
        End If

        If e.KeyCode = Keys.Enter Then
            GravaProdutoVenda()
        End If

        If e.KeyCode = Keys.Multiply Then

        End If
    End Sub
    Private Sub txtqtd_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtqtd.KeyPress

        Dim Valormonetario As Char


        ' MaxLength acts as the mode switch: above 3 the box accepts a decimal quantity through
        ' the monetary filter, otherwise only digits pass.
        If txtqtd.MaxLength > 3 Then

            Valormonetario = ValidaValorMonetarioDigitacao(e, txtqtd.Text)

            ' The check sees the text before this key is applied, so once three digits follow the
            ' comma (for example "2,125"), every key but Backspace typed after the comma with no
            ' text selected is dropped and the decimal part stays at three digits.
            If TrataVirgula() AndAlso txtqtd.SelectionLength = 0 AndAlso txtqtd.SelectionStart > txtqtd.Text.IndexOf(",") Then
                If Not e.KeyChar = ChrW(Keys.Back) Then
                    Valormonetario = ""
                End If
            End If

            ' Writing the filtered character back into e.KeyChar replaces the key the text box
            ' will receive.
            e.KeyChar = Valormonetario
        Else
            e.KeyChar = SomenteNumeros(e)
        End If

    End Sub
    ''' <summary>
    ''' Returns True only in decimal mode when the text after the first comma has three or more
    ''' characters: "2,125" splits into "2" and "125" and gives True, "2,12" or "2" give False; any
    ''' exception also gives False.
    ''' </summary>
    Private Function TrataVirgula() As Boolean
        Try
            Dim separadores() As String

            If txtqtd.MaxLength > 3 Then
                If txtqtd.Text <> "" Then
                    separadores = Strings.Split(txtqtd.Text, ",")

                    If separadores.Length > 1 Then
                        If separadores(1).Length >= 3 Then
                            Return True
                        End If
                    End If
                End If
            End If

            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Sub txtqtd_LostFocus(sender As Object, e As System.EventArgs) Handles txtqtd.LostFocus
        txtqtd.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Unit price and quantity that are not numeric each count as 0, so the subtotal becomes 0
    ''' instead of failing; a unit price of 4 and a quantity of 3 show a subtotal of 12.
    ''' </summary>
    Private Sub CalculaProdutoQtd()
        Try
            Dim qtd As Double
            Dim valorunitario As Double
            Dim subtotal As Double


            If IsNumeric(lblunitario.Text) Then
                valorunitario = CDbl(lblunitario.Text)
            Else
                valorunitario = 0
            End If


            If IsNumeric(txtqtd.Text) Then
                qtd = CDbl(txtqtd.Text)
            Else
                qtd = 0
            End If

            'Calcula SubTotal item
            subtotal = valorunitario * qtd

            lblsubtotal.Text = FormataMoedaBrasil2CasasDecimais(subtotal)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Non-numeric text is cleared, which raises TextChanged again with empty text, so the subtotal
    ''' ends at 0; numeric text recalculates the subtotal right away.
    ''' </summary>
    Private Sub txtqtd_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtqtd.TextChanged
        If Not IsNumeric(txtqtd.Text) Then
            txtqtd.Text = ""
        End If
        CalculaProdutoQtd()
    End Sub
    ''' <summary>
    ''' Opens the product search tagged for counter sales and then returns focus to the code box,
    ''' but only when that box is visible.
    ''' </summary>
    Private Sub ConsultaProdutoForm()
        Try
            CarregaFormProcura("VENDA BALCAO")

            If txtcodigo.Visible Then
                txtcodigo.Focus()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub CheckButton18_CheckedChanged(sender As Object, e As EventArgs) Handles CheckButton18.CheckedChanged
        Try
            ConsultaProdutoForm()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Leaves without doing anything when any launch mode is active or the payment ribbon group is
    ''' hidden. With an empty grid and a card or table licence, the mode is switched to card first,
    ''' otherwise table. FormBaseRecebimento takes the current mode before the receipt dialog opens;
    ''' for a mode other than the three handled ones it is set and no dialog is shown.
    ''' </summary>
    Private Sub RecebimentoBalcao()
        Try
            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Or RibbonPageGroup9.Visible = False Then
                Exit Sub
            End If

            If GridView1.RowCount <= 0 Then
                If ModuloCartao = "1" Or ModuloMesaLicencao = "1" Then
                    If ModuloCartao = "1" Then
                        ModuloVendaGeral = "CARTAO"
                    Else
                        ModuloVendaGeral = "MESA"
                    End If
                End If
            End If

            FormBaseRecebimento = ModuloVendaGeral

            Select Case ModuloVendaGeral
                Case "BALCAO"

                    ' A counter sale reaches the receipt dialog only with a numeric order number
                    ' and a positive numeric total.
                    If Not IsNumeric(lblnumeropedido.Caption) Then
                        Exit Sub
                    End If

                    If Not IsNumeric(lbltotal.Text) Then
                        Exit Sub
                    End If

                    If CDbl(lbltotal.Text) <= 0 Then
                        Exit Sub
                    End If

                    frm_vendas_recebimento.ShowDialog()

                    FormBaseRecebimento = ""

                Case "MESA", "CARTAO"

                    ' A table must already be closed before payment; otherwise the user is told
                    ' and nothing else runs.
                    If ModuloVendaGeral = "MESA" Then
                        If VendasMesaEstaFechada(lblnumeropedido.Caption, True) = False Then
                            MsgBox("Mesa não esta fechada,operação cancelada!", vbCritical, "Cydarel")
                            Exit Sub
                        End If
                    End If

                    ' Card rows present means the order is finalized and its prints issued before
                    ' the receipt dialog opens.
                    If lytViewCartao.RowCount > 0 Then
                        VendasFinalizaPedido(lblnumeropedido.Caption)
                        VendasImpressoesBalcao(lblnumeropedido.Caption)
                    End If

                    ' ShowDialog cannot be used on a form that is already visible, so an open
                    ' instance of the receipt form is closed first.
                    If Application.OpenForms.OfType(Of frm_vendas_recebimento).Any Then
                        frm_vendas_recebimento.Close()
                    End If

                    frm_vendas_recebimento.ShowDialog()
                    FormBaseRecebimento = ""
                    ' After table or card payment a new sale is started.
                    NovaVenda(True, True)

            End Select


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the same launch-mode and ribbon guard; with a card or table licence it goes straight
    ''' to RecebimentoBalcao without checking the total, otherwise it requires a positive numeric
    ''' total first.
    ''' </summary>
    Private Sub RecebimentoConta()
        Try
            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Or RibbonPageGroup9.Visible = False Then
                Exit Sub
            End If

            If ModuloCartao = "1" Or ModuloMesaLicencao = "1" Then
                RecebimentoBalcao()
                Exit Sub
            End If

            If Not IsNumeric(lbltotal.Text) Then
                Exit Sub
            End If

            If CDbl(lbltotal.Text) <= 0 Then
                Exit Sub
            End If

            RecebimentoBalcao()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        RecebimentoConta()
    End Sub
    Private Sub BarButtonItem9_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        AbreObservacao()
    End Sub
    Private Sub CheckButton19_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckButton19.CheckedChanged
        AbreObservacao()
    End Sub
    Private Sub AbreIdentificacaoCliente()
        Try
            frm_cadastro_clientes.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem8_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        AbreIdentificacaoCliente()
    End Sub
    Private Sub BarButtonItem7_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        frm_cartao_balcao.ShowDialog()
    End Sub
    Private Sub txtcartao_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtcartao.EditValueChanged
        If Not IsNumeric(txtcartao.Text) Then
            txtcartao.Text = ""
        End If
    End Sub
    Private Sub btncimaprodutos_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles btncimaprodutos.CheckedChanged
    End Sub
    Private Sub CheckButton17_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckButton17.CheckedChanged
    End Sub
    Private Sub CheckButton16_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckButton16.CheckedChanged
    End Sub
    Private Sub frm_vendas_balcao_LocationChanged(sender As Object, e As System.EventArgs) Handles Me.LocationChanged
    End Sub
    Private Sub frm_vendas_balcao_MdiChildActivate(sender As Object, e As System.EventArgs) Handles Me.MdiChildActivate
    End Sub
    ''' <summary>
    ''' Every resize sets the category counter back to 1 and reloads categories and favourites.
    ''' </summary>
    Private Sub frm_vendas_balcao_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ContadorCategoria = 1
        CarregaCategorias()
        CarregaFavorito()
    End Sub
    ''' <summary>
    ''' Starts from the default quantity label, treating non-numeric text as 1, then adds or
    ''' subtracts the step; any result of 0 or less becomes 1, so 1 minus 1 gives 1 and 3 minus 1
    ''' gives 2.
    ''' </summary>
    Private Sub CalculaQtdBotao(QtdAlteracao As Double, Soma As Boolean)
        Try
            Dim orig As Double

            If IsNumeric(lblqtdpadrao.Text) Then
                orig = CDbl(lblqtdpadrao.Text)
            Else
                orig = 1
            End If

            If Soma Then
                orig = orig + QtdAlteracao
            Else
                orig = orig - QtdAlteracao
            End If

            If orig <= 0 Then
                orig = 1
            End If

            ' The Double is converted implicitly to text using the current culture's formatting.
            lblqtdpadrao.Text = orig

            GridView1.Focus()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub btnmais_Click(sender As System.Object, e As System.EventArgs) Handles btnmais.Click
        CalculaQtdBotao(1, True)
    End Sub
    Private Sub btnmenos_Click(sender As System.Object, e As System.EventArgs) Handles btnmenos.Click
        CalculaQtdBotao(1, False)
    End Sub
    Private Sub btnmaisdois_Click(sender As System.Object, e As System.EventArgs)
        CalculaQtdBotao(2, True)
    End Sub
    Private Sub btnmaistres_Click(sender As System.Object, e As System.EventArgs)
        CalculaQtdBotao(3, True)
    End Sub
    Private Sub btnmaisquatro_Click(sender As System.Object, e As System.EventArgs)
        CalculaQtdBotao(4, True)
    End Sub
    ''' <summary>
    ''' An empty key removes the last character of the default quantity, a comma is appended only
    ''' when none is present yet, and any other key text is appended: "12" plus "," gives "12,", a
    ''' second "," is ignored, and an empty key brings it back to "12".
    ''' </summary>
    Private Sub TeclaDigitada(ValorTecla As String)
        Try

            If ValorTecla = "" Or ValorTecla = "," Then
                If ValorTecla = "" Then
                    If Len(lblqtdpadrao.Text) > 1 Then
                        lblqtdpadrao.Text = Strings.Left(lblqtdpadrao.Text, Len(lblqtdpadrao.Text) - 1)
                    Else
                        lblqtdpadrao.Text = ""
                    End If
                Else
                    If (InStr(lblqtdpadrao.Text, ",", CompareMethod.Text)) <= 0 Then
                        lblqtdpadrao.Text = lblqtdpadrao.Text & ValorTecla
                    End If
                End If
            Else
                lblqtdpadrao.Text = lblqtdpadrao.Text & ValorTecla
            End If

            GridView1.Focus()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each keypad button passes its own caption as the key, so a button whose caption is empty
    ''' acts as backspace.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click, SimpleButton12.Click, SimpleButton11.Click, SimpleButton10.Click, SimpleButton9.Click, SimpleButton8.Click, SimpleButton7.Click, SimpleButton6.Click, SimpleButton5.Click, SimpleButton4.Click, SimpleButton3.Click, SimpleButton2.Click
        Try
            Dim btn As New DevExpress.XtraEditors.SimpleButton
            btn = DirectCast(sender, DevExpress.XtraEditors.SimpleButton)

            TeclaDigitada(btn.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike RecebimentoConta, this path skips the ribbon visibility check and opens the receipt
    ''' dialog for any mode once the total is positive; table and card sales then start a new sale.
    ''' </summary>
    Private Sub RecebimentoVenda()
        Try
            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Then
                Exit Sub
            End If

            If Not IsNumeric(lbltotal.Text) Then
                Exit Sub
            End If

            If CDbl(lbltotal.Text) <= 0 Then
                Exit Sub
            End If

            frm_vendas_recebimento.ShowDialog()

            Select Case ModuloVendaGeral
                Case "MESA", "CARTAO"
                    NovaVenda(True, True)
            End Select

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub btnrecebimento_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnrecebimento.ItemClick
        RecebimentoConta()
    End Sub
    Private Sub CheckButton4_CheckedChanged(sender As System.Object, e As System.EventArgs)
    End Sub
    Private Sub tmrLimpaFormVendaConluida_Tick(sender As System.Object, e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Requires a positive numeric total. FormPrincipalVendas is assigned before the access check,
    ''' so it is set even when the operator's profile is refused; the discount screen receives the
    ''' screen tag, the sales mode and the order number.
    ''' </summary>
    Private Sub AbreDescontoAcrescimo()
        Try

            If Not IsNumeric(lbltotal.Text) Then
                Exit Sub
            End If

            If CDbl(lbltotal.Text) <= 0 Then
                Exit Sub
            End If

            FormPrincipalVendas = "aplicar_desconto"
            'Verifica se o operador logado possui acesso a este evento
            If VerificaAcessoPerfil(PerfildoOperadorLogado) Then
                DescontoAcrescimoVenda("TELA VENDAS BALCAO", ModuloVendaGeral, lblnumeropedido.Caption, True)
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
